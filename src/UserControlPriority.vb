' Declares the designer-managed fields of a partial user control: six labels, three priority-item
' arrays and a settings object reference.
Option Strict On

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class UserControlPriority
    Inherits System.Windows.Forms.UserControl

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets handlers in other parts of this partial class attach to these labels with
    ''' Handles clauses.
    ''' </summary>
    Friend WithEvents LabelEmgExtAtt1 As System.Windows.Forms.Label
    Friend WithEvents LabelEmgIntAtt1 As System.Windows.Forms.Label
    Friend WithEvents LabelEmgGivenName1 As System.Windows.Forms.Label
    Friend WithEvents LabelEmgPriority1 As System.Windows.Forms.Label
    Friend WithEvents LabelEmgName1 As System.Windows.Forms.Label
    Friend WithEvents LabelEmgMstVol7 As System.Windows.Forms.Label

#Region " 定数定義 "
    '画像ファイル名
    'ﾒﾆｭｰﾌｧｲﾙ名

    Private m_PriorityItem() As String              ' "1", "2"...
    Private m_PriorityItemVal() As String           ' "127", ""126", ...
    ''' <summary>
    ''' These arrays are declared without a size, so each stays Nothing until assigned.
    ''' </summary>
    Private m_PriorityItemIdx() As Integer          ' 0, 1, ...
#End Region

    '優先度画面構成要素
    '一般用

    '非常用

    '背景音Location情報

    Private m_SetData As ClassSetData

End Class
