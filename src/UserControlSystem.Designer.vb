<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UserControlSystem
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
        Me.PanelSystem = New System.Windows.Forms.Panel
        Me.PanelVm3000va = New System.Windows.Forms.Panel
        Me.ComboBoxEOL = New System.Windows.Forms.ComboBox
        Me.LabelEOL = New System.Windows.Forms.Label
        Me.ComboBoxAtt = New System.Windows.Forms.ComboBox
        Me.ComboBoxENum = New System.Windows.Forms.ComboBox
        Me.ComboBoxSystem = New System.Windows.Forms.ComboBox
        Me.LabelSystem = New System.Windows.Forms.Label
        Me.LabelAtt = New System.Windows.Forms.Label
        Me.LabelENum = New System.Windows.Forms.Label
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.UserControlVM3000E9 = New VM3000.UserControlVM3000E
        Me.UserControlVM3000E8 = New VM3000.UserControlVM3000E
        Me.UserControlVM3000E7 = New VM3000.UserControlVM3000E
        Me.UserControlVM3000E6 = New VM3000.UserControlVM3000E
        Me.UserControlVM3000E5 = New VM3000.UserControlVM3000E
        Me.UserControlVM3000E4 = New VM3000.UserControlVM3000E
        Me.UserControlVM3000E3 = New VM3000.UserControlVM3000E
        Me.UserControlVM3000E2 = New VM3000.UserControlVM3000E
        Me.UserControlVM3000E1 = New VM3000.UserControlVM3000E
        Me.UserControlVM3000VA1 = New VM3000.UserControlVM3000VA
        Me.PanelSystem.SuspendLayout()
        Me.PanelVm3000va.SuspendLayout()
        Me.SuspendLayout()
        '
        'PanelSystem
        '
        Me.PanelSystem.AutoScroll = True
        Me.PanelSystem.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.PanelSystem.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PanelSystem.Controls.Add(Me.UserControlVM3000E9)
        Me.PanelSystem.Controls.Add(Me.UserControlVM3000E8)
        Me.PanelSystem.Controls.Add(Me.UserControlVM3000E7)
        Me.PanelSystem.Controls.Add(Me.UserControlVM3000E6)
        Me.PanelSystem.Controls.Add(Me.UserControlVM3000E5)
        Me.PanelSystem.Controls.Add(Me.UserControlVM3000E4)
        Me.PanelSystem.Controls.Add(Me.UserControlVM3000E3)
        Me.PanelSystem.Controls.Add(Me.UserControlVM3000E2)
        Me.PanelSystem.Controls.Add(Me.UserControlVM3000E1)
        Me.PanelSystem.Controls.Add(Me.UserControlVM3000VA1)
        Me.PanelSystem.Controls.Add(Me.PanelVm3000va)
        Me.PanelSystem.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelSystem.Location = New System.Drawing.Point(0, 0)
        Me.PanelSystem.Name = "PanelSystem"
        Me.PanelSystem.Size = New System.Drawing.Size(1005, 598)
        Me.PanelSystem.TabIndex = 0
        '
        'PanelVm3000va
        '
        Me.PanelVm3000va.BackgroundImage = My.Resources.Resources.panel_vm3000va
        Me.PanelVm3000va.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PanelVm3000va.Controls.Add(Me.ComboBoxEOL)
        Me.PanelVm3000va.Controls.Add(Me.LabelEOL)
        Me.PanelVm3000va.Controls.Add(Me.ComboBoxAtt)
        Me.PanelVm3000va.Controls.Add(Me.ComboBoxENum)
        Me.PanelVm3000va.Controls.Add(Me.ComboBoxSystem)
        Me.PanelVm3000va.Controls.Add(Me.LabelSystem)
        Me.PanelVm3000va.Controls.Add(Me.LabelAtt)
        Me.PanelVm3000va.Controls.Add(Me.LabelENum)
        Me.PanelVm3000va.Location = New System.Drawing.Point(3, 5)
        Me.PanelVm3000va.Name = "PanelVm3000va"
        Me.PanelVm3000va.Size = New System.Drawing.Size(975, 40)
        Me.PanelVm3000va.TabIndex = 12
        '
        'ComboBoxEOL
        '
        Me.ComboBoxEOL.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.ComboBoxEOL.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxEOL.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxEOL.ForeColor = System.Drawing.Color.White
        Me.ComboBoxEOL.FormattingEnabled = True
        Me.ComboBoxEOL.Items.AddRange(New Object() {"One line", "One unit", "One system"})
        Me.ComboBoxEOL.Location = New System.Drawing.Point(820, 7)
        Me.ComboBoxEOL.MaxDropDownItems = 10
        Me.ComboBoxEOL.Name = "ComboBoxEOL"
        Me.ComboBoxEOL.Size = New System.Drawing.Size(145, 23)
        Me.ComboBoxEOL.TabIndex = 9
        '
        'LabelEOL
        '
        Me.LabelEOL.BackColor = System.Drawing.Color.Transparent
        Me.LabelEOL.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelEOL.ForeColor = System.Drawing.Color.White
        Me.LabelEOL.Location = New System.Drawing.Point(740, 11)
        Me.LabelEOL.MaximumSize = New System.Drawing.Size(100, 16)
        Me.LabelEOL.Name = "LabelEOL"
        Me.LabelEOL.Size = New System.Drawing.Size(80, 16)
        Me.LabelEOL.TabIndex = 8
        Me.LabelEOL.Text = "ｴﾝﾄﾞｵﾌﾞﾗｲﾝ"
        Me.LabelEOL.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ComboBoxAtt
        '
        Me.ComboBoxAtt.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.ComboBoxAtt.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxAtt.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxAtt.ForeColor = System.Drawing.Color.White
        Me.ComboBoxAtt.FormattingEnabled = True
        Me.ComboBoxAtt.Location = New System.Drawing.Point(645, 7)
        Me.ComboBoxAtt.MaxDropDownItems = 10
        Me.ComboBoxAtt.Name = "ComboBoxAtt"
        Me.ComboBoxAtt.Size = New System.Drawing.Size(95, 23)
        Me.ComboBoxAtt.TabIndex = 7
        '
        'ComboBoxENum
        '
        Me.ComboBoxENum.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.ComboBoxENum.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxENum.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxENum.ForeColor = System.Drawing.Color.White
        Me.ComboBoxENum.FormattingEnabled = True
        Me.ComboBoxENum.Location = New System.Drawing.Point(465, 7)
        Me.ComboBoxENum.MaxDropDownItems = 10
        Me.ComboBoxENum.Name = "ComboBoxENum"
        Me.ComboBoxENum.Size = New System.Drawing.Size(70, 23)
        Me.ComboBoxENum.TabIndex = 6
        '
        'ComboBoxSystem
        '
        Me.ComboBoxSystem.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.ComboBoxSystem.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxSystem.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxSystem.ForeColor = System.Drawing.Color.White
        Me.ComboBoxSystem.FormattingEnabled = True
        Me.ComboBoxSystem.Items.AddRange(New Object() {"１元（スタンバイアンプ有）"})
        Me.ComboBoxSystem.Location = New System.Drawing.Point(90, 7)
        Me.ComboBoxSystem.MaxDropDownItems = 10
        Me.ComboBoxSystem.Name = "ComboBoxSystem"
        Me.ComboBoxSystem.Size = New System.Drawing.Size(235, 23)
        Me.ComboBoxSystem.TabIndex = 5
        '
        'LabelSystem
        '
        Me.LabelSystem.AutoEllipsis = True
        Me.LabelSystem.BackColor = System.Drawing.Color.Transparent
        Me.LabelSystem.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelSystem.ForeColor = System.Drawing.Color.White
        Me.LabelSystem.Location = New System.Drawing.Point(5, 12)
        Me.LabelSystem.MinimumSize = New System.Drawing.Size(85, 16)
        Me.LabelSystem.Name = "LabelSystem"
        Me.LabelSystem.Size = New System.Drawing.Size(85, 16)
        Me.LabelSystem.TabIndex = 4
        Me.LabelSystem.Text = "システム設定"
        Me.LabelSystem.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LabelAtt
        '
        Me.LabelAtt.AutoEllipsis = True
        Me.LabelAtt.BackColor = System.Drawing.Color.Transparent
        Me.LabelAtt.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelAtt.ForeColor = System.Drawing.Color.White
        Me.LabelAtt.Location = New System.Drawing.Point(535, 11)
        Me.LabelAtt.MinimumSize = New System.Drawing.Size(110, 16)
        Me.LabelAtt.Name = "LabelAtt"
        Me.LabelAtt.Size = New System.Drawing.Size(110, 16)
        Me.LabelAtt.TabIndex = 0
        Me.LabelAtt.Text = "外部ATT"
        Me.LabelAtt.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LabelENum
        '
        Me.LabelENum.AutoEllipsis = True
        Me.LabelENum.BackColor = System.Drawing.Color.Transparent
        Me.LabelENum.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelENum.ForeColor = System.Drawing.Color.White
        Me.LabelENum.Location = New System.Drawing.Point(325, 11)
        Me.LabelENum.MinimumSize = New System.Drawing.Size(140, 16)
        Me.LabelENum.Name = "LabelENum"
        Me.LabelENum.Size = New System.Drawing.Size(140, 16)
        Me.LabelENum.TabIndex = 2
        Me.LabelENum.Text = "増設ユニット台数"
        Me.LabelENum.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(61, 4)
        '
        'UserControlVM3000E9
        '
        Me.UserControlVM3000E9.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.UserControlVM3000E9.EventHandler = Nothing
        Me.UserControlVM3000E9.Location = New System.Drawing.Point(5, 1675)
        Me.UserControlVM3000E9.Name = "UserControlVM3000E9"
        Me.UserControlVM3000E9.SetData = Nothing
        Me.UserControlVM3000E9.Size = New System.Drawing.Size(970, 180)
        Me.UserControlVM3000E9.TabIndex = 84
        Me.UserControlVM3000E9.VM3000E_No = 0
        '
        'UserControlVM3000E8
        '
        Me.UserControlVM3000E8.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.UserControlVM3000E8.EventHandler = Nothing
        Me.UserControlVM3000E8.Location = New System.Drawing.Point(5, 1495)
        Me.UserControlVM3000E8.Name = "UserControlVM3000E8"
        Me.UserControlVM3000E8.SetData = Nothing
        Me.UserControlVM3000E8.Size = New System.Drawing.Size(970, 180)
        Me.UserControlVM3000E8.TabIndex = 83
        Me.UserControlVM3000E8.VM3000E_No = 0
        '
        'UserControlVM3000E7
        '
        Me.UserControlVM3000E7.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.UserControlVM3000E7.EventHandler = Nothing
        Me.UserControlVM3000E7.Location = New System.Drawing.Point(5, 1315)
        Me.UserControlVM3000E7.Name = "UserControlVM3000E7"
        Me.UserControlVM3000E7.SetData = Nothing
        Me.UserControlVM3000E7.Size = New System.Drawing.Size(970, 180)
        Me.UserControlVM3000E7.TabIndex = 82
        Me.UserControlVM3000E7.VM3000E_No = 0
        '
        'UserControlVM3000E6
        '
        Me.UserControlVM3000E6.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.UserControlVM3000E6.EventHandler = Nothing
        Me.UserControlVM3000E6.Location = New System.Drawing.Point(5, 1135)
        Me.UserControlVM3000E6.Name = "UserControlVM3000E6"
        Me.UserControlVM3000E6.SetData = Nothing
        Me.UserControlVM3000E6.Size = New System.Drawing.Size(970, 180)
        Me.UserControlVM3000E6.TabIndex = 81
        Me.UserControlVM3000E6.VM3000E_No = 0
        '
        'UserControlVM3000E5
        '
        Me.UserControlVM3000E5.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.UserControlVM3000E5.EventHandler = Nothing
        Me.UserControlVM3000E5.Location = New System.Drawing.Point(5, 955)
        Me.UserControlVM3000E5.Name = "UserControlVM3000E5"
        Me.UserControlVM3000E5.SetData = Nothing
        Me.UserControlVM3000E5.Size = New System.Drawing.Size(970, 180)
        Me.UserControlVM3000E5.TabIndex = 80
        Me.UserControlVM3000E5.VM3000E_No = 0
        '
        'UserControlVM3000E4
        '
        Me.UserControlVM3000E4.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.UserControlVM3000E4.EventHandler = Nothing
        Me.UserControlVM3000E4.Location = New System.Drawing.Point(5, 775)
        Me.UserControlVM3000E4.Name = "UserControlVM3000E4"
        Me.UserControlVM3000E4.SetData = Nothing
        Me.UserControlVM3000E4.Size = New System.Drawing.Size(970, 180)
        Me.UserControlVM3000E4.TabIndex = 79
        Me.UserControlVM3000E4.VM3000E_No = 0
        '
        'UserControlVM3000E3
        '
        Me.UserControlVM3000E3.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.UserControlVM3000E3.EventHandler = Nothing
        Me.UserControlVM3000E3.Location = New System.Drawing.Point(5, 595)
        Me.UserControlVM3000E3.Name = "UserControlVM3000E3"
        Me.UserControlVM3000E3.SetData = Nothing
        Me.UserControlVM3000E3.Size = New System.Drawing.Size(970, 180)
        Me.UserControlVM3000E3.TabIndex = 78
        Me.UserControlVM3000E3.VM3000E_No = 0
        '
        'UserControlVM3000E2
        '
        Me.UserControlVM3000E2.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.UserControlVM3000E2.EventHandler = Nothing
        Me.UserControlVM3000E2.Location = New System.Drawing.Point(5, 415)
        Me.UserControlVM3000E2.Name = "UserControlVM3000E2"
        Me.UserControlVM3000E2.SetData = Nothing
        Me.UserControlVM3000E2.Size = New System.Drawing.Size(970, 180)
        Me.UserControlVM3000E2.TabIndex = 77
        Me.UserControlVM3000E2.VM3000E_No = 0
        '
        'UserControlVM3000E1
        '
        Me.UserControlVM3000E1.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.UserControlVM3000E1.EventHandler = Nothing
        Me.UserControlVM3000E1.Location = New System.Drawing.Point(5, 235)
        Me.UserControlVM3000E1.Name = "UserControlVM3000E1"
        Me.UserControlVM3000E1.SetData = Nothing
        Me.UserControlVM3000E1.Size = New System.Drawing.Size(970, 180)
        Me.UserControlVM3000E1.TabIndex = 76
        Me.UserControlVM3000E1.VM3000E_No = 0
        '
        'UserControlVM3000VA1
        '
        Me.UserControlVM3000VA1.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.UserControlVM3000VA1.EventHandler = Nothing
        Me.UserControlVM3000VA1.Location = New System.Drawing.Point(5, 55)
        Me.UserControlVM3000VA1.Name = "UserControlVM3000VA1"
        Me.UserControlVM3000VA1.SetData = Nothing
        Me.UserControlVM3000VA1.Size = New System.Drawing.Size(970, 180)
        Me.UserControlVM3000VA1.TabIndex = 75
        '
        'UserControlSystem
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.Controls.Add(Me.PanelSystem)
        Me.Name = "UserControlSystem"
        Me.Size = New System.Drawing.Size(1005, 598)
        Me.PanelSystem.ResumeLayout(False)
        Me.PanelVm3000va.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelSystem As System.Windows.Forms.Panel
    Friend WithEvents PanelVm3000va As System.Windows.Forms.Panel
    Friend WithEvents LabelSystem As System.Windows.Forms.Label
    Friend WithEvents LabelAtt As System.Windows.Forms.Label
    Friend WithEvents LabelENum As System.Windows.Forms.Label
    Friend WithEvents ComboBoxSystem As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxAtt As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxENum As System.Windows.Forms.ComboBox
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents UserControlVM3000E2 As VM3000.UserControlVM3000E
    Friend WithEvents UserControlVM3000E7 As VM3000.UserControlVM3000E
    Friend WithEvents UserControlVM3000E6 As VM3000.UserControlVM3000E
    Friend WithEvents UserControlVM3000E5 As VM3000.UserControlVM3000E
    Friend WithEvents UserControlVM3000E4 As VM3000.UserControlVM3000E
    Friend WithEvents UserControlVM3000E3 As VM3000.UserControlVM3000E
    Friend WithEvents UserControlVM3000E9 As VM3000.UserControlVM3000E
    Friend WithEvents UserControlVM3000E8 As VM3000.UserControlVM3000E
    Friend WithEvents ComboBoxEOL As System.Windows.Forms.ComboBox
    Friend WithEvents LabelEOL As System.Windows.Forms.Label
    Friend WithEvents UserControlVM3000E1 As VM3000.UserControlVM3000E
    Friend WithEvents UserControlVM3000VA1 As VM3000.UserControlVM3000VA

End Class
