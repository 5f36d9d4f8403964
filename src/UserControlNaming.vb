' Declares the fields of a Windows Forms user control, split into designer-created controls and
' privately held arrays of controls. The designer controls form an EAO group with one name box and
' two output labels, a VaErm group and a VaGrm group, each with four numbered rows, plus title,
' picture boxes and Previous/Next buttons. The private arrays are typed by control kind (Label,
' TextBox, ComboBox, CheckBox, Panel) and can hold references to controls. A settings object field
' completes the shared state.
Imports log4net

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class UserControlNaming
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' The Windows Forms designer uses this container for non-visual components such as the error
    ''' provider.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets methods with Handles clauses receive these controls' events, and assigning
    ''' another control to a field moves those handlers to the new control.
    ''' </summary>
    Friend WithEvents LabelEAOOutput2 As System.Windows.Forms.Label
    Friend WithEvents TextBoxEAOName1 As System.Windows.Forms.TextBox
    Friend WithEvents LabelEAOOutput1 As System.Windows.Forms.Label
    Friend WithEvents LabelEAOName As System.Windows.Forms.Label
    Friend WithEvents PictureBoxEAOName As System.Windows.Forms.PictureBox
    Friend WithEvents ButtonPrevious As System.Windows.Forms.Button
    Friend WithEvents ButtonNext As System.Windows.Forms.Button
    ''' <summary>
    ''' An ErrorProvider shows an error icon with a tooltip message beside a control once SetError
    ''' is called with non-empty text.
    ''' </summary>
    Friend WithEvents ErrorProvider1 As System.Windows.Forms.ErrorProvider
    Friend WithEvents LabelTitle As System.Windows.Forms.Label
    Friend WithEvents PanelVaErm As System.Windows.Forms.Panel
    Friend WithEvents LabelVaErmName As System.Windows.Forms.Label
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents LabelVaErm As System.Windows.Forms.Label
    Friend WithEvents PanelVaGRM As System.Windows.Forms.Panel
    ''' <summary>
    ''' Each VaGrm row pairs a name text box with a tone combo box and a label, while the VaErm rows
    ''' further down have only a text box and a label.
    ''' </summary>
    Friend WithEvents PanelVaGrm4 As System.Windows.Forms.Panel
    Friend WithEvents TextBoxVaGrmName4 As System.Windows.Forms.TextBox
    Friend WithEvents ComboBoxVaAIRmTone4 As System.Windows.Forms.ComboBox
    Friend WithEvents LabelVaGrm4 As System.Windows.Forms.Label
    Friend WithEvents PanelVaGrm3 As System.Windows.Forms.Panel
    Friend WithEvents TextBoxVaGrmName3 As System.Windows.Forms.TextBox
    Friend WithEvents ComboBoxVaAIRmTone3 As System.Windows.Forms.ComboBox
    Friend WithEvents LabelVaGrm3 As System.Windows.Forms.Label
    Friend WithEvents PanelVaGrm2 As System.Windows.Forms.Panel
    Friend WithEvents TextBoxVaGrmName2 As System.Windows.Forms.TextBox
    Friend WithEvents ComboBoxVaAIRmTone2 As System.Windows.Forms.ComboBox
    Friend WithEvents LabelVaGrm2 As System.Windows.Forms.Label
    Friend WithEvents PanelVaGrm1 As System.Windows.Forms.Panel
    Friend WithEvents TextBoxVaGrmName1 As System.Windows.Forms.TextBox
    Friend WithEvents ComboBoxVaAIRmTone1 As System.Windows.Forms.ComboBox
    Friend WithEvents LabelVaGrm1 As System.Windows.Forms.Label
    Friend WithEvents LabelVaGrmPreAnnounceTone As System.Windows.Forms.Label
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents LabelVaGrmName As System.Windows.Forms.Label
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents LabelVaGrm As System.Windows.Forms.Label
    Friend WithEvents PanelVaErm4 As System.Windows.Forms.Panel
    Friend WithEvents TextBoxVaErmName4 As System.Windows.Forms.TextBox
    Friend WithEvents LabelVaErm4 As System.Windows.Forms.Label
    Friend WithEvents TextBoxVaErmName3 As System.Windows.Forms.TextBox
    Friend WithEvents LabelVaErm3 As System.Windows.Forms.Label
    Friend WithEvents PanelVaErm2 As System.Windows.Forms.Panel
    Friend WithEvents TextBoxVaErmName2 As System.Windows.Forms.TextBox
    Friend WithEvents LabelVaErm2 As System.Windows.Forms.Label
    Friend WithEvents PanelVaErm1 As System.Windows.Forms.Panel
    Friend WithEvents TextBoxVaErmName1 As System.Windows.Forms.TextBox
    Friend WithEvents LabelVaErm1 As System.Windows.Forms.Label

    ''' <summary>
    ''' These arrays are declared without bounds, so each stays Nothing until assigned, and indexing
    ''' one earlier throws NullReferenceException.
    ''' </summary>
    Private TB_VmVeItem() As String
    Private m_VaGrmPanel() As Panel
    Private m_VaErmPanel() As Panel
    Private m_VaAiInputLabel() As Label
    Private m_VaAiBgmLabel() As Label
    Private m_VaGrmLabel() As Label
    Private m_VaErmLabel() As Label
    Private m_VaAiInputName() As TextBox
    Private m_VaAiBgmName() As TextBox
    Private m_VaGrmName() As TextBox
    Private m_VaErmName() As TextBox
    Private m_VaAiInputTone() As ComboBox
    Private m_VaGrmTone() As ComboBox
    Private m_VaAiInputBgm() As CheckBox
    Private m_VaAoOutputLabel() As Label
    Private m_VaAoOutputName() As TextBox

    Private m_VaCiGenName() As TextBox
    Private m_VaCiEmgName() As TextBox
    Private m_VaCoGenName() As TextBox
    Private m_VaCoEmgName() As TextBox


    Private m_EAoOutputLabel() As Label
    Private m_EAoOutputName() As TextBox

    Private m_ECiGenName() As TextBox
    Private m_ECiEmgName() As TextBox
    Private m_ECoGenName() As TextBox
    Private m_ECoEmgName() As TextBox

    '設定データ格納クラス
    Private m_SetData As ClassSetData

End Class
