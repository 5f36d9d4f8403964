<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UserControlErrorListTool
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
        Me.LabelErrorListSet = New System.Windows.Forms.Label
        Me.ButtonAutoRepair = New System.Windows.Forms.Button
        Me.ButtonErrorListJump = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'LabelErrorListSet
        '
        Me.LabelErrorListSet.AutoEllipsis = True
        Me.LabelErrorListSet.BackColor = System.Drawing.Color.Transparent
        Me.LabelErrorListSet.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelErrorListSet.ForeColor = System.Drawing.Color.White
        Me.LabelErrorListSet.Location = New System.Drawing.Point(9, 6)
        Me.LabelErrorListSet.Name = "LabelErrorListSet"
        Me.LabelErrorListSet.Size = New System.Drawing.Size(180, 15)
        Me.LabelErrorListSet.TabIndex = 0
        Me.LabelErrorListSet.Text = "Error List"
        '
        'ButtonAutoRepair
        '
        Me.ButtonAutoRepair.AutoEllipsis = True
        Me.ButtonAutoRepair.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.ButtonAutoRepair.BackgroundImage = My.Resources.Resources.buttin_log_menu
        Me.ButtonAutoRepair.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonAutoRepair.FlatAppearance.BorderSize = 0
        Me.ButtonAutoRepair.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonAutoRepair.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonAutoRepair.ForeColor = System.Drawing.Color.White
        Me.ButtonAutoRepair.Location = New System.Drawing.Point(9, 40)
        Me.ButtonAutoRepair.Name = "ButtonAutoRepair"
        Me.ButtonAutoRepair.Size = New System.Drawing.Size(180, 28)
        Me.ButtonAutoRepair.TabIndex = 1
        Me.ButtonAutoRepair.Text = "Auto Repair"
        Me.ButtonAutoRepair.UseVisualStyleBackColor = False
        '
        'ButtonErrorListJump
        '
        Me.ButtonErrorListJump.AutoEllipsis = True
        Me.ButtonErrorListJump.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.ButtonErrorListJump.BackgroundImage = My.Resources.Resources.buttin_log_menu
        Me.ButtonErrorListJump.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonErrorListJump.FlatAppearance.BorderSize = 0
        Me.ButtonErrorListJump.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonErrorListJump.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonErrorListJump.ForeColor = System.Drawing.Color.White
        Me.ButtonErrorListJump.Location = New System.Drawing.Point(9, 75)
        Me.ButtonErrorListJump.Name = "ButtonErrorListJump"
        Me.ButtonErrorListJump.Size = New System.Drawing.Size(180, 28)
        Me.ButtonErrorListJump.TabIndex = 2
        Me.ButtonErrorListJump.Text = "Jump"
        Me.ButtonErrorListJump.UseVisualStyleBackColor = False
        '
        'UserControlErrorListTool
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.BackgroundImage = My.Resources.Resources.back
        Me.Controls.Add(Me.ButtonErrorListJump)
        Me.Controls.Add(Me.ButtonAutoRepair)
        Me.Controls.Add(Me.LabelErrorListSet)
        Me.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "UserControlErrorListTool"
        Me.Size = New System.Drawing.Size(200, 598)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LabelErrorListSet As System.Windows.Forms.Label
    Friend WithEvents ButtonAutoRepair As System.Windows.Forms.Button
    Friend WithEvents ButtonErrorListJump As System.Windows.Forms.Button

End Class
