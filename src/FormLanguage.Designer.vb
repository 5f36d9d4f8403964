Imports System.Windows.Forms

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormLanguage
  Inherits System.Windows.Forms.Form

  'Form は Dispose をオーバーライドしてコンポーネントの一覧をクリーンアップします。
  <System.Diagnostics.DebuggerNonUserCode()> _
  Protected Overrides Sub Dispose(ByVal disposing As Boolean)
    If disposing AndAlso components IsNot Nothing Then
      components.Dispose()
    End If
    MyBase.Dispose(disposing)
  End Sub

  'Windows フォーム デザイナで必要です。
  Private components As System.ComponentModel.IContainer

  'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
  'Windows フォーム デザイナを使用して変更できます。  
  'コード エディタを使って変更しないでください。
  <System.Diagnostics.DebuggerStepThrough()> _
  Private Sub InitializeComponent()
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormLanguage))
    Me.ButtonClose = New System.Windows.Forms.Button
    Me.ButtonLanguage1 = New System.Windows.Forms.Button
    Me.PictureBoxLanguageMark = New System.Windows.Forms.PictureBox
    Me.LabelLanguage = New System.Windows.Forms.Label
    CType(Me.PictureBoxLanguageMark, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.SuspendLayout()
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
    Me.ButtonClose.Location = New System.Drawing.Point(148, 159)
    Me.ButtonClose.Name = "ButtonClose"
    Me.ButtonClose.Size = New System.Drawing.Size(112, 25)
    Me.ButtonClose.TabIndex = 6
    Me.ButtonClose.Text = "Close"
    Me.ButtonClose.UseVisualStyleBackColor = True
    '
    'ButtonLanguage1
    '
    Me.ButtonLanguage1.AutoEllipsis = True
    Me.ButtonLanguage1.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
    Me.ButtonLanguage1.Cursor = System.Windows.Forms.Cursors.Hand
    Me.ButtonLanguage1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
    Me.ButtonLanguage1.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.ButtonLanguage1.ForeColor = System.Drawing.Color.White
    Me.ButtonLanguage1.Location = New System.Drawing.Point(39, 41)
    Me.ButtonLanguage1.Name = "ButtonLanguage1"
    Me.ButtonLanguage1.Size = New System.Drawing.Size(221, 28)
    Me.ButtonLanguage1.TabIndex = 1
    Me.ButtonLanguage1.UseVisualStyleBackColor = False
    '
    'PictureBoxLanguageMark
    '
    Me.PictureBoxLanguageMark.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
    Me.PictureBoxLanguageMark.BackgroundImage = My.Resources.Resources.point_white
    Me.PictureBoxLanguageMark.Location = New System.Drawing.Point(46, 18)
    Me.PictureBoxLanguageMark.Name = "PictureBoxLanguageMark"
    Me.PictureBoxLanguageMark.Size = New System.Drawing.Size(12, 12)
    Me.PictureBoxLanguageMark.TabIndex = 4
    Me.PictureBoxLanguageMark.TabStop = False
    '
    'LabelLanguage
    '
    Me.LabelLanguage.AutoEllipsis = True
    Me.LabelLanguage.BackColor = System.Drawing.Color.Transparent
    Me.LabelLanguage.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.LabelLanguage.ForeColor = System.Drawing.Color.White
    Me.LabelLanguage.Location = New System.Drawing.Point(62, 14)
    Me.LabelLanguage.MaximumSize = New System.Drawing.Size(220, 19)
    Me.LabelLanguage.Name = "LabelLanguage"
    Me.LabelLanguage.Size = New System.Drawing.Size(220, 19)
    Me.LabelLanguage.TabIndex = 5
    Me.LabelLanguage.Text = "Language"
    '
    'FormLanguage
    '
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
    Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
    Me.BackgroundImage = My.Resources.Resources.back
    Me.ClientSize = New System.Drawing.Size(300, 200)
    Me.Controls.Add(Me.LabelLanguage)
    Me.Controls.Add(Me.PictureBoxLanguageMark)
    Me.Controls.Add(Me.ButtonLanguage1)
    Me.Controls.Add(Me.ButtonClose)
    Me.Cursor = System.Windows.Forms.Cursors.Default
    Me.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
    Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
    Me.MaximizeBox = False
    Me.MinimizeBox = False
    Me.Name = "FormLanguage"
    Me.Text = "Language Setting"
    CType(Me.PictureBoxLanguageMark, System.ComponentModel.ISupportInitialize).EndInit()
    Me.ResumeLayout(False)

  End Sub
  Friend WithEvents ButtonClose As System.Windows.Forms.Button
  Friend WithEvents ButtonLanguage1 As System.Windows.Forms.Button
  Friend WithEvents PictureBoxLanguageMark As System.Windows.Forms.PictureBox
  Friend WithEvents LabelLanguage As System.Windows.Forms.Label
End Class
