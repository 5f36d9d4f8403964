<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UserControlZoneTool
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
        Me.LabelZoneSet = New System.Windows.Forms.Label
        Me.LabelZone = New System.Windows.Forms.Label
        Me.LabelZoneNo = New System.Windows.Forms.Label
        Me.LabelZoneName = New System.Windows.Forms.Label
        Me.TextBoxZoneName = New System.Windows.Forms.TextBox
        Me.LabelZoneLineNo = New System.Windows.Forms.Label
        Me.LabelLineNo = New System.Windows.Forms.Label
        Me.ButtonZoneSelect = New System.Windows.Forms.Button
        Me.ButtonZoneClear = New System.Windows.Forms.Button
        Me.ButtonZoneDefault = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'LabelZoneSet
        '
        Me.LabelZoneSet.AutoEllipsis = True
        Me.LabelZoneSet.BackColor = System.Drawing.Color.Transparent
        Me.LabelZoneSet.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelZoneSet.ForeColor = System.Drawing.Color.White
        Me.LabelZoneSet.Location = New System.Drawing.Point(9, 6)
        Me.LabelZoneSet.Name = "LabelZoneSet"
        Me.LabelZoneSet.Size = New System.Drawing.Size(180, 15)
        Me.LabelZoneSet.TabIndex = 0
        Me.LabelZoneSet.Text = "Zone Setting"
        '
        'LabelZone
        '
        Me.LabelZone.AutoEllipsis = True
        Me.LabelZone.BackColor = System.Drawing.Color.Transparent
        Me.LabelZone.ForeColor = System.Drawing.Color.White
        Me.LabelZone.Location = New System.Drawing.Point(9, 40)
        Me.LabelZone.Name = "LabelZone"
        Me.LabelZone.Size = New System.Drawing.Size(90, 15)
        Me.LabelZone.TabIndex = 1
        Me.LabelZone.Text = "Zone"
        '
        'LabelZoneNo
        '
        Me.LabelZoneNo.BackColor = System.Drawing.Color.LightGray
        Me.LabelZoneNo.ForeColor = System.Drawing.Color.Black
        Me.LabelZoneNo.Location = New System.Drawing.Point(105, 40)
        Me.LabelZoneNo.Name = "LabelZoneNo"
        Me.LabelZoneNo.Size = New System.Drawing.Size(84, 15)
        Me.LabelZoneNo.TabIndex = 2
        Me.LabelZoneNo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelZoneName
        '
        Me.LabelZoneName.AutoEllipsis = True
        Me.LabelZoneName.BackColor = System.Drawing.Color.Transparent
        Me.LabelZoneName.ForeColor = System.Drawing.Color.White
        Me.LabelZoneName.Location = New System.Drawing.Point(9, 65)
        Me.LabelZoneName.Name = "LabelZoneName"
        Me.LabelZoneName.Size = New System.Drawing.Size(180, 15)
        Me.LabelZoneName.TabIndex = 3
        Me.LabelZoneName.Text = "Name"
        '
        'TextBoxZoneName
        '
        Me.TextBoxZoneName.Location = New System.Drawing.Point(9, 83)
        Me.TextBoxZoneName.MaxLength = 16
        Me.TextBoxZoneName.Name = "TextBoxZoneName"
        Me.TextBoxZoneName.Size = New System.Drawing.Size(180, 21)
        Me.TextBoxZoneName.TabIndex = 4
        '
        'LabelZoneLineNo
        '
        Me.LabelZoneLineNo.AutoEllipsis = True
        Me.LabelZoneLineNo.BackColor = System.Drawing.Color.Transparent
        Me.LabelZoneLineNo.ForeColor = System.Drawing.Color.White
        Me.LabelZoneLineNo.Location = New System.Drawing.Point(9, 115)
        Me.LabelZoneLineNo.Name = "LabelZoneLineNo"
        Me.LabelZoneLineNo.Size = New System.Drawing.Size(180, 15)
        Me.LabelZoneLineNo.TabIndex = 5
        Me.LabelZoneLineNo.Text = "Output No."
        '
        'LabelLineNo
        '
        Me.LabelLineNo.AutoEllipsis = True
        Me.LabelLineNo.BackColor = System.Drawing.Color.LightGray
        Me.LabelLineNo.ForeColor = System.Drawing.Color.Black
        Me.LabelLineNo.Location = New System.Drawing.Point(9, 133)
        Me.LabelLineNo.Name = "LabelLineNo"
        Me.LabelLineNo.Size = New System.Drawing.Size(180, 15)
        Me.LabelLineNo.TabIndex = 6
        Me.LabelLineNo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ButtonZoneSelect
        '
        Me.ButtonZoneSelect.AutoEllipsis = True
        Me.ButtonZoneSelect.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.ButtonZoneSelect.BackgroundImage = My.Resources.Resources.buttin_log_menu
        Me.ButtonZoneSelect.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonZoneSelect.FlatAppearance.BorderSize = 0
        Me.ButtonZoneSelect.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonZoneSelect.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonZoneSelect.ForeColor = System.Drawing.Color.White
        Me.ButtonZoneSelect.Location = New System.Drawing.Point(9, 170)
        Me.ButtonZoneSelect.Name = "ButtonZoneSelect"
        Me.ButtonZoneSelect.Size = New System.Drawing.Size(180, 28)
        Me.ButtonZoneSelect.TabIndex = 7
        Me.ButtonZoneSelect.Text = "Selection"
        Me.ButtonZoneSelect.UseVisualStyleBackColor = False
        '
        'ButtonZoneClear
        '
        Me.ButtonZoneClear.AutoEllipsis = True
        Me.ButtonZoneClear.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.ButtonZoneClear.BackgroundImage = My.Resources.Resources.buttin_log_menu
        Me.ButtonZoneClear.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonZoneClear.FlatAppearance.BorderSize = 0
        Me.ButtonZoneClear.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonZoneClear.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonZoneClear.ForeColor = System.Drawing.Color.White
        Me.ButtonZoneClear.Location = New System.Drawing.Point(9, 205)
        Me.ButtonZoneClear.Name = "ButtonZoneClear"
        Me.ButtonZoneClear.Size = New System.Drawing.Size(180, 28)
        Me.ButtonZoneClear.TabIndex = 8
        Me.ButtonZoneClear.Text = "Clear"
        Me.ButtonZoneClear.UseVisualStyleBackColor = False
        '
        'ButtonZoneDefault
        '
        Me.ButtonZoneDefault.AutoEllipsis = True
        Me.ButtonZoneDefault.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.ButtonZoneDefault.BackgroundImage = My.Resources.Resources.buttin_log_menu
        Me.ButtonZoneDefault.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonZoneDefault.FlatAppearance.BorderSize = 0
        Me.ButtonZoneDefault.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonZoneDefault.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonZoneDefault.ForeColor = System.Drawing.Color.White
        Me.ButtonZoneDefault.Location = New System.Drawing.Point(9, 240)
        Me.ButtonZoneDefault.Name = "ButtonZoneDefault"
        Me.ButtonZoneDefault.Size = New System.Drawing.Size(180, 28)
        Me.ButtonZoneDefault.TabIndex = 9
        Me.ButtonZoneDefault.Text = "Default"
        Me.ButtonZoneDefault.UseVisualStyleBackColor = False
        '
        'UserControlZoneTool
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.BackgroundImage = My.Resources.Resources.back
        Me.Controls.Add(Me.ButtonZoneDefault)
        Me.Controls.Add(Me.ButtonZoneClear)
        Me.Controls.Add(Me.ButtonZoneSelect)
        Me.Controls.Add(Me.LabelLineNo)
        Me.Controls.Add(Me.LabelZoneLineNo)
        Me.Controls.Add(Me.TextBoxZoneName)
        Me.Controls.Add(Me.LabelZoneName)
        Me.Controls.Add(Me.LabelZoneNo)
        Me.Controls.Add(Me.LabelZone)
        Me.Controls.Add(Me.LabelZoneSet)
        Me.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "UserControlZoneTool"
        Me.Size = New System.Drawing.Size(200, 598)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LabelZoneSet As System.Windows.Forms.Label
    Friend WithEvents LabelZone As System.Windows.Forms.Label
    Friend WithEvents LabelZoneNo As System.Windows.Forms.Label
    Friend WithEvents LabelZoneName As System.Windows.Forms.Label
    Friend WithEvents TextBoxZoneName As System.Windows.Forms.TextBox
    Friend WithEvents LabelZoneLineNo As System.Windows.Forms.Label
    Friend WithEvents LabelLineNo As System.Windows.Forms.Label
    Friend WithEvents ButtonZoneSelect As System.Windows.Forms.Button
    Friend WithEvents ButtonZoneClear As System.Windows.Forms.Button
    Friend WithEvents ButtonZoneDefault As System.Windows.Forms.Button

End Class
