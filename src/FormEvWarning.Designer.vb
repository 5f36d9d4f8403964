' =========================================================================================
'   Class : FormEvWarning
'   Description : EV USB 전송에 대한 주의 메시지 Dialog
'   History : 동영상을 업로드 중 HMD와의 연결이 끊어짐 이슈 관련 하여
'             2017.02.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FormEvWarning
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    'Form은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub
    Friend WithEvents ButtonOk As System.Windows.Forms.Button

    'Windows Form 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer

    '참고: 다음 프로시저는 Windows Form 디자이너에 필요합니다.
    '수정하려면 Windows Form 디자이너를 사용하십시오.  
    '코드 편집기에서는 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormEvWarning))
        Me.ButtonOk = New System.Windows.Forms.Button()
        Me.LabelMsg = New System.Windows.Forms.Label()
        Me.CheckBoxDontShow = New System.Windows.Forms.CheckBox()
        Me.PictureBoxIcon = New System.Windows.Forms.PictureBox()
        CType(Me.PictureBoxIcon, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ButtonOk
        '
        Me.ButtonOk.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonOk.AutoEllipsis = True
        Me.ButtonOk.BackgroundImage = My.Resources.Resources.button_ok
        Me.ButtonOk.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonOk.FlatAppearance.BorderSize = 0
        Me.ButtonOk.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonOk.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonOk.ForeColor = System.Drawing.Color.White
        Me.ButtonOk.Location = New System.Drawing.Point(131, 117)
        Me.ButtonOk.Name = "ButtonOk"
        Me.ButtonOk.Size = New System.Drawing.Size(112, 25)
        Me.ButtonOk.TabIndex = 7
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
        Me.LabelMsg.MaximumSize = New System.Drawing.Size(280, 255)
        Me.LabelMsg.Name = "LabelMsg"
        Me.LabelMsg.Size = New System.Drawing.Size(280, 59)
        Me.LabelMsg.TabIndex = 8
        Me.LabelMsg.Text = "Label1"
        '
        'CheckBoxDontShow
        '
        Me.CheckBoxDontShow.AutoSize = True
        Me.CheckBoxDontShow.BackColor = System.Drawing.Color.Transparent
        Me.CheckBoxDontShow.ForeColor = System.Drawing.Color.White
        Me.CheckBoxDontShow.Location = New System.Drawing.Point(80, 86)
        Me.CheckBoxDontShow.Name = "CheckBoxDontShow"
        Me.CheckBoxDontShow.Size = New System.Drawing.Size(88, 19)
        Me.CheckBoxDontShow.TabIndex = 9
        Me.CheckBoxDontShow.Text = "CheckBox1"
        Me.CheckBoxDontShow.UseVisualStyleBackColor = False
        '
        'PictureBoxIcon
        '
        Me.PictureBoxIcon.BackColor = System.Drawing.Color.Transparent
        Me.PictureBoxIcon.Location = New System.Drawing.Point(16, 16)
        Me.PictureBoxIcon.Name = "PictureBoxIcon"
        Me.PictureBoxIcon.Size = New System.Drawing.Size(32, 32)
        Me.PictureBoxIcon.TabIndex = 10
        Me.PictureBoxIcon.TabStop = False
        '
        'FormEvWarning
        '
        Me.AcceptButton = Me.ButtonOk
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.BackgroundImage = My.Resources.Resources.back
        Me.ClientSize = New System.Drawing.Size(374, 151)
        Me.Controls.Add(Me.CheckBoxDontShow)
        Me.Controls.Add(Me.LabelMsg)
        Me.Controls.Add(Me.ButtonOk)
        Me.Controls.Add(Me.PictureBoxIcon)
        Me.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormEvWarning"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "FormEvWarning"
        Me.TopMost = True
        CType(Me.PictureBoxIcon, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LabelMsg As System.Windows.Forms.Label
    Friend WithEvents CheckBoxDontShow As System.Windows.Forms.CheckBox
    Friend WithEvents PictureBoxIcon As System.Windows.Forms.PictureBox
End Class
