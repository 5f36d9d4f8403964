Option Strict On
Option Explicit On

Imports System.ComponentModel

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UserControlVM3000VA
    Inherits System.Windows.Forms.UserControl

    'UserControl はコンポーネント一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Only a managed dispose releases the container. The field stays Nothing when the designer
        ' adds no component that needs it, so the check avoids a null call.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call runs on both the disposing and the finalizer path, so the control's own
        ' resources are released either way.
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend makes each control reachable from any code in the same assembly. WithEvents lets
    ''' methods with a Handles clause on the field receive its events. Assigning a different control
    ''' to the field detaches those handlers from the old one and attaches them to the new one.
    ''' </summary>
    Friend WithEvents PanelRm23 As System.Windows.Forms.Panel
    Friend WithEvents PictureBoxRmLine13 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxRmLine23 As System.Windows.Forms.PictureBox
    Friend WithEvents LabelRmId22 As System.Windows.Forms.Label
    Friend WithEvents LabelRmId12 As System.Windows.Forms.Label
    Friend WithEvents LabelRm12 As System.Windows.Forms.Label
    Friend WithEvents LabelRm22 As System.Windows.Forms.Label
    Friend WithEvents PanelRm12 As System.Windows.Forms.Panel
    Friend WithEvents PanelRm22 As System.Windows.Forms.Panel
    Friend WithEvents PictureBoxRmLine12 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxRmLine22 As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' Labels, panels and picture boxes are all controls, so once added to the Controls collection
    ''' they are disposed with this control through the base Dispose call, not through the
    ''' components container.
    ''' </summary>
    Friend WithEvents LabelVM3000VA As System.Windows.Forms.Label
    Friend WithEvents LabelAmp As System.Windows.Forms.Label
    Friend WithEvents PanelEL6 As System.Windows.Forms.Panel
    Friend WithEvents PictureBoxUnitCnct2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxELLine6 As System.Windows.Forms.PictureBox
    Friend WithEvents LabelRmExt11 As System.Windows.Forms.Label
    Friend WithEvents LabelRmExt12 As System.Windows.Forms.Label
    Friend WithEvents LabelRmExt23 As System.Windows.Forms.Label
    Friend WithEvents LabelRmExt22 As System.Windows.Forms.Label
    Friend WithEvents LabelRmExt21 As System.Windows.Forms.Label
    Friend WithEvents LabelRmExt14 As System.Windows.Forms.Label
    Friend WithEvents LabelRmExt13 As System.Windows.Forms.Label
    Friend WithEvents LabelRmExt24 As System.Windows.Forms.Label
    Friend WithEvents PanelEL5 As System.Windows.Forms.Panel
    Friend WithEvents PictureBoxELLine5 As System.Windows.Forms.PictureBox
    Friend WithEvents PanelEL4 As System.Windows.Forms.Panel
    Friend WithEvents PictureBoxELLine4 As System.Windows.Forms.PictureBox
    Friend WithEvents PanelEL3 As System.Windows.Forms.Panel
    Friend WithEvents PictureBoxELLine3 As System.Windows.Forms.PictureBox
    Friend WithEvents PanelEL2 As System.Windows.Forms.Panel
    Friend WithEvents PictureBoxELLine2 As System.Windows.Forms.PictureBox
    Friend WithEvents PanelEL1 As System.Windows.Forms.Panel
    Friend WithEvents PictureBoxELLine1 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxELLineVertical As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxELLineVertical2 As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' A ContextMenuStrip appears only when it is assigned to a control's ContextMenuStrip property
    ''' or shown explicitly with Show. The menu item fields below raise Click events that Handles
    ''' clauses can pick up.
    ''' </summary>
    Friend WithEvents cmsATT As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents tsmiAllUsed As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiATTUnused As System.Windows.Forms.ToolStripMenuItem

    ''' <summary>
    ''' Unlike the controls above, this field is Private and not WithEvents, so no Handles clause
    ''' can bind to it and code outside the class cannot reach it directly. It holds Nothing until
    ''' something assigns it.
    ''' </summary>
    Private m_SetData As ClassSetData

End Class
