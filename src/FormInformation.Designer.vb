Imports System.Windows.Forms

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormInformation
    Inherits System.Windows.Forms.Form

    'Form は Dispose をオーバーライドしてコンポーネントの一覧をクリーンアップします。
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
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormInformation))
    Me.ButtonOk = New System.Windows.Forms.Button
    Me.LabelMsg = New System.Windows.Forms.Label
    Me.PictureBoxIcon = New System.Windows.Forms.PictureBox
    CType(Me.PictureBoxIcon, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.SuspendLayout()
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
    Me.ButtonOk.TabIndex = 6
    Me.ButtonOk.Text = "OK"
    Me.ButtonOk.UseVisualStyleBackColor = True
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
    Me.LabelMsg.TabIndex = 5
    Me.LabelMsg.Text = "Label1"
    '
    'PictureBoxIcon
    '
    Me.PictureBoxIcon.BackColor = System.Drawing.Color.Transparent
    Me.PictureBoxIcon.Location = New System.Drawing.Point(16, 16)
    Me.PictureBoxIcon.Name = "PictureBoxIcon"
    Me.PictureBoxIcon.Size = New System.Drawing.Size(32, 32)
    Me.PictureBoxIcon.TabIndex = 4
    Me.PictureBoxIcon.TabStop = False
    '
    'FormInformation
    '
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
    Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
    Me.BackgroundImage = My.Resources.Resources.back
    Me.ClientSize = New System.Drawing.Size(374, 120)
    Me.Controls.Add(Me.ButtonOk)
    Me.Controls.Add(Me.LabelMsg)
    Me.Controls.Add(Me.PictureBoxIcon)
    Me.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.ForeColor = System.Drawing.Color.Black
    Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
    Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
    Me.MaximizeBox = False
    Me.MinimizeBox = False
    Me.Name = "FormInformation"
    Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
    Me.Text = "FormInformation"
    CType(Me.PictureBoxIcon, System.ComponentModel.ISupportInitialize).EndInit()
    Me.ResumeLayout(False)

  End Sub
  Friend WithEvents ButtonOk As System.Windows.Forms.Button
  Friend WithEvents LabelMsg As System.Windows.Forms.Label
  Friend WithEvents PictureBoxIcon As System.Windows.Forms.PictureBox
End Class
