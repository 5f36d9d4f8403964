' Designer-generated half of a Windows Forms form: it releases the form's component container on
' disposal and declares one ClassSetData field.
Option Explicit On

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FormEv
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The container is disposed only on explicit disposal, not from the finalizer, and is
        ' skipped when no components were ever created.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Runs in every case so the base form still releases its own resources.
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    'member variables

#Region "コントロールを配列に格納するための変数"
    '************************************************
    'コントロールを配列に格納するための変数
    '************************************************


#End Region

#Region "パスを格納するための変数"
    '************************************************
    'パスを格納するための変数
    '************************************************
#End Region

#Region "ファイルサイズを格納するための変数"
    '************************************************
    'ファイルサイズを格納するための変数
    '************************************************
#End Region

    ''' <summary>
    ''' Class-level Dim is private; nothing here assigns it, so it stays Nothing until set
    ''' elsewhere.
    ''' </summary>
    Dim m_SetData As ClassSetData
End Class
