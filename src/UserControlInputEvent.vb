' Designer-generated partial user control that declares a title label, a picture box and four
' combo boxes, plus an input line limit and references to set-data and input-item objects.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class UserControlInputEvent
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes sure the base Dispose still runs if disposing the component
        ' container throws.
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents ComboBoxContents3_4 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxContents3_3 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxContents3_2 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxContents3_1 As System.Windows.Forms.ComboBox
    Friend WithEvents LabelContents3Title As System.Windows.Forms.Label
    Friend WithEvents PictureBoxPoint7 As System.Windows.Forms.PictureBox

    Private Const INPUT_LINE_MAX As Integer = 14
    ''' <summary>
    ''' This is one less than INPUT_LINE_MAX, the last zero-based index: 14 lines give indices 0 to
    ''' 13.
    ''' </summary>
    Private Const INPUT_LINE_IDX_MAX As Integer = 13

    Dim m_SetData As ClassSetData

    Dim m_InputItems As ClassCtrlInputItems
End Class
