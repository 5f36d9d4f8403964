' Sets up the UserControl's visual layout. On Load, SetControlToTable gathers the designer's Rm,
' output, speaker and Att controls into indexed arrays and gives them one shared dark background.
' The SetVisible methods then show or hide whole groups through those arrays. Init runs four
' display steps in a fixed order and is not called from Load, so a host must call it itself.
' Because the arrays are filled only on Load, the visibility methods need Load to have run first,
' and the parameterless SetVisibleRm also needs SetData to be assigned.
Option Explicit On
Option Strict On
Partial Public Class UserControlVM3000VA
    Inherits System.Windows.Forms.UserControl


#Region " ïœêî"
    ''' <summary>
    ''' WithEvents lets methods of this class handle this object's events with Handles clauses, and
    ''' assigning through the EventHandler property changes which instance those handlers listen to.
    ''' </summary>
    Private WithEvents m_EventHandler As ClassEventHandler        '' è¤å`ó¶ÇØÇ… 20100615 é—
#End Region

    ''' <summary>
    ''' Host-supplied configuration. The parameterless SetVisibleRm reads Configuration.VaRmKind
    ''' from it, so it has to be set before that call.
    ''' </summary>
    Public Property SetData() As ClassSetData
        Get
            Return m_SetData
        End Get
        Set(ByVal value As ClassSetData)
            m_SetData = value
        End Set
    End Property

    Public Property EventHandler() As ClassEventHandler
        Get
            Return m_EventHandler
        End Get
        Set(ByVal value As ClassEventHandler)
            m_EventHandler = value
        End Set
    End Property

#Region " èâä˙âª"
    ''' Ç±ÇÃ UserControl ÇÃîwåiêFÇìäâeÇ∑ÇÈêF
    Private m_BackColor As Color = Color.FromArgb(51, 51, 51)

    Private m_RmSelectingColor As Color = Color.Red
    Private m_DispColor As Color = Color.White

    ''' <summary>
    ''' Each Rm array is 2 rows by 4 columns (indices 0..1 and 0..3), which makes eight controls.
    ''' Element (r, c) holds the designer control whose name ends in r+1 then c+1, so m_Rm(1, 2) is
    ''' PanelRm23.
    ''' </summary>
    Private m_Rm(1, 3) As Panel
    Private m_RmLine(1, 3) As PictureBox
    Private m_RmName(1, 3) As Label
    Private m_RmId(1, 3) As Label
    Private m_RmExt(1, 3) As Label

    ''' <summary>
    ''' An upper bound of 5 gives six elements. Element i holds the designer control numbered i+1,
    ''' so m_LabelOutput(0) is LabelOutput1.
    ''' </summary>
    Private m_LabelOutput(5) As Label
    Private m_PanelSpeaker(5) As Panel
    Private m_PanelAtt(5) As Panel

#End Region

#Region " çsÇ¡ÇΩëÄçÏ"
    Private m_SelRm(1) As Integer
    Private m_SelRmNum As Integer = 0

    Private m_RmAddEnabled As Boolean = True

#End Region

    Public Sub New()

        ' ÇÃå∆èoÇµÇ™ï–íÇì‡ÅB
        InitializeComponent()

        ' InitializeComponent() åƒÇ—èoÇµÇÃÇ∑Ç◊Ç⁄Ç´ÉÅÉ\ÉbÉhÅALâüìInewènèàóùÅ@ÇÃå„Ç…í«â¡ÇµÇƒÇ≠ÇæÇ≥Ç¢ÅB

    End Sub

    ''' <summary>
    ''' The arrays are filled on Load rather than in the constructor, so no array-based method may
    ''' run before the control has loaded, because until then every element is still Nothing.
    ''' </summary>
    Private Sub UserControlVM3000VA_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        SetControlToTable()

    End Sub

    ''' <summary>
    ''' Runs the four display steps in this fixed order. Load does not call Init, so the owner has
    ''' to call it explicitly.
    ''' </summary>
    Public Sub Init()

        Call CreateContextMenuStrip()

        Call SetName()

        Call DispRm()

        Call DispSystem()

    End Sub

    ''' <summary>
    ''' Each array is filled from the designer fields before the loop that styles it, because the
    ''' loops reach the controls only through the arrays.
    ''' </summary>
    Private Sub SetControlToTable()

        Dim iRm As Integer = 0
        Dim iCh As Integer = 0
        Dim i As Integer

        Me.BackColor = m_BackColor
        PanelBack.BackColor = m_BackColor

        '						PictureBoxRmCnct
        PictureBoxRmCnct.BackColor = m_BackColor

        '						PanelVM3000VA
        PanelVM3000VA.BackColor = m_BackColor


        '						PanelAmp
        PanelAmp.BackColor = m_BackColor


        '						LabelVM3000VA
        LabelVM3000VA.BackColor = m_BackColor
        ' With AutoSize off, the label keeps its designer size, and AutoEllipsis then cuts
        ' over-long text with an ellipsis instead of letting the label grow.
        LabelVM3000VA.AutoSize = False
        LabelVM3000VA.AutoEllipsis = True

        ' Transparent makes LabelAmp show its parent's background instead of taking m_BackColor
        ' directly.
        LabelAmp.BackColor = Color.Transparent
        LabelAmp.AutoSize = False
        LabelAmp.AutoEllipsis = True

        ' --------------------------------------------------------------------------------
        '	âπê∫ÉeÅ[ÉuÉãê›íË
        ' --------------------------------------------------------------------------------
        '						PanelRm11ÅKPanelRm24
        ' --------------------------------------------------------------------------------
        m_Rm(0, 0) = PanelRm11
        m_Rm(0, 1) = PanelRm12
        m_Rm(0, 2) = PanelRm13
        m_Rm(0, 3) = PanelRm14
        m_Rm(1, 0) = PanelRm21
        m_Rm(1, 1) = PanelRm22
        m_Rm(1, 2) = PanelRm23
        m_Rm(1, 3) = PanelRm24

        ' These loop bounds of 0..1 and 0..3 are written out and must match the array
        ' declarations, so resizing the grid means changing both the declarations and every such
        ' loop, here and in SetVisibleRm.
        For iRm = 0 To 1
            For iCh = 0 To 3
                m_Rm(iRm, iCh).BackColor = m_BackColor
            Next iCh
        Next iRm

        '						PictureBoxRmLine11ÅKPictureBoxRmLine24
        m_RmLine(0, 0) = PictureBoxRmLine11
        m_RmLine(0, 1) = PictureBoxRmLine12
        m_RmLine(0, 2) = PictureBoxRmLine13
        m_RmLine(0, 3) = PictureBoxRmLine14
        m_RmLine(1, 0) = PictureBoxRmLine21
        m_RmLine(1, 1) = PictureBoxRmLine22
        m_RmLine(1, 2) = PictureBoxRmLine23
        m_RmLine(1, 3) = PictureBoxRmLine24
        For iRm = 0 To 1
            For iCh = 0 To 3
                m_RmLine(iRm, iCh).BackColor = m_BackColor
            Next iCh
        Next iRm

        '						LabelRm11
        m_RmName(0, 0) = LabelRm11
        m_RmName(0, 1) = LabelRm12
        m_RmName(0, 2) = LabelRm13
        m_RmName(0, 3) = LabelRm14
        m_RmName(1, 0) = LabelRm21
        m_RmName(1, 1) = LabelRm22
        m_RmName(1, 2) = LabelRm23
        m_RmName(1, 3) = LabelRm24
        For iRm = 0 To 1
            For iCh = 0 To 3
                m_RmName(iRm, iCh).AutoSize = False
                m_RmName(iRm, iCh).AutoEllipsis = True
                m_RmName(iRm, iCh).BackColor = m_BackColor
            Next iCh
        Next iRm

        '						LabelRmId11
        m_RmId(0, 0) = LabelRmId11
        m_RmId(0, 1) = LabelRmId12
        m_RmId(0, 2) = LabelRmId13
        m_RmId(0, 3) = LabelRmId14
        m_RmId(1, 0) = LabelRmId21
        m_RmId(1, 1) = LabelRmId22
        m_RmId(1, 2) = LabelRmId23
        m_RmId(1, 3) = LabelRmId24
        For iRm = 0 To 1
            For iCh = 0 To 3
                m_RmId(iRm, iCh).AutoSize = False
                m_RmId(iRm, iCh).AutoEllipsis = True
                m_RmId(iRm, iCh).BackColor = m_BackColor
            Next iCh
        Next iRm

        '						LabelRmExt11
        m_RmExt(0, 0) = LabelRmExt11
        m_RmExt(0, 1) = LabelRmExt12
        m_RmExt(0, 2) = LabelRmExt13
        m_RmExt(0, 3) = LabelRmExt14
        m_RmExt(1, 0) = LabelRmExt21
        m_RmExt(1, 1) = LabelRmExt22
        m_RmExt(1, 2) = LabelRmExt23
        m_RmExt(1, 3) = LabelRmExt24
        For iRm = 0 To 1
            For iCh = 0 To 3
                m_RmExt(iRm, iCh).AutoSize = False
                m_RmExt(iRm, iCh).AutoEllipsis = True
                m_RmExt(iRm, iCh).BackColor = m_BackColor
            Next iCh
        Next iRm

        ' --------------------------------------------------------------------------------
        '	èoóÕÉ|Å[Ég(Output)ê›ínê›íË
        ' --------------------------------------------------------------------------------
        '						LabelOutput1ÅKLabelOutput6
        m_LabelOutput(0) = LabelOutput1
        m_LabelOutput(1) = LabelOutput2
        m_LabelOutput(2) = LabelOutput3
        m_LabelOutput(3) = LabelOutput4
        m_LabelOutput(4) = LabelOutput5
        m_LabelOutput(5) = LabelOutput6

        Dim loopMin As Integer
        Dim loopMax As Integer

        ' LBound and UBound take the range from the array itself, here 0 to 5, so these loops
        ' follow the declaration without hard-coded bounds.
        loopMin = LBound(m_LabelOutput)
        loopMax = UBound(m_LabelOutput)

        For i = loopMin To loopMax
            m_LabelOutput(i).AutoSize = False
            m_LabelOutput(i).AutoEllipsis = True
            m_LabelOutput(i).BackColor = m_BackColor
        Next i

        ' --------------------------------------------------------------------------------
        '	èoóÕÉ|Å[Ég(Output)ê›íÛê›íË
        ' --------------------------------------------------------------------------------
        '						PanelSpeaker1ÅKPanelSpeaker6
        m_PanelSpeaker(0) = PanelSpeaker1
        m_PanelSpeaker(1) = PanelSpeaker2
        m_PanelSpeaker(2) = PanelSpeaker3
        m_PanelSpeaker(3) = PanelSpeaker4
        m_PanelSpeaker(4) = PanelSpeaker5
        m_PanelSpeaker(5) = PanelSpeaker6

        loopMin = LBound(m_PanelSpeaker)
        loopMax = UBound(m_PanelSpeaker)

        For i = loopMin To loopMax
            m_PanelSpeaker(i).BackColor = m_BackColor
        Next i

        ' --------------------------------------------------------------------------------
        '	èoóÕÉ|Å[Ég(Output)ê›íÅ@ATTë§ê›íË
        ' --------------------------------------------------------------------------------
        '						PanelAtt1ÅKPanelAtt6
        m_PanelAtt(0) = PanelAtt1
        m_PanelAtt(1) = PanelAtt2
        m_PanelAtt(2) = PanelAtt3
        m_PanelAtt(3) = PanelAtt4
        m_PanelAtt(4) = PanelAtt5
        m_PanelAtt(5) = PanelAtt6

        loopMin = LBound(m_PanelAtt)
        loopMax = UBound(m_PanelAtt)

        For i = loopMin To loopMax
            m_PanelAtt(i).BackColor = m_BackColor
        Next i

    End Sub

    ''' <summary>
    ''' Shows or hides every Rm control group together, plus PictureBoxRmCnct. All eight slots
    ''' change at once, whatever the configuration says.
    ''' </summary>
    Public Sub SetVisibleRm(ByVal bVal As Boolean)

        Dim iRmA As Integer
        Dim iRmB As Integer

        For iRmA = 0 To 1
            For iRmB = 0 To 3
                m_Rm(iRmA, iRmB).Visible = bVal
            Next iRmB
        Next iRmA

        '					PictureBoxRmCnct
        PictureBoxRmCnct.Visible = bVal

        '					PictureBoxRmLine11ÅKPictureBoxRmLine24
        For iRmA = 0 To 1
            For iRmB = 0 To 3
                m_RmLine(iRmA, iRmB).Visible = bVal
            Next iRmB
        Next iRmA

        '					LabelRm11ÅKLabelRm24
        For iRmA = 0 To 1
            For iRmB = 0 To 3
                m_RmName(iRmA, iRmB).Visible = bVal
            Next iRmB
        Next iRmA

        '					LabelRmId11ÅKLabelRmId24
        For iRmA = 0 To 1
            For iRmB = 0 To 3
                m_RmId(iRmA, iRmB).Visible = bVal
            Next iRmB
        Next iRmA

        '					LabelRmExt11ÅKLabelRmExt24
        For iRmA = 0 To 1
            For iRmB = 0 To 3
                m_RmExt(iRmA, iRmB).Visible = bVal
            Next iRmB
        Next iRmA

    End Sub
    ''Ç∑Ç◊ÇƒÇÃã@éÌêî

    Public Sub SetVisibleRm()

        Dim iRmA As Integer
        Dim iRmB As Integer

        For iRmA = 0 To 1
            For iRmB = 0 To 3
                ' A VaRmKind of 0 hides that slot's panel, and any other value shows it; for
                ' example, VaRmKind(0, 2) = 0 hides PanelRm13. Only the panels change here, while
                ' the lines, the name, Id and Ext labels and the connector keep their current
                ' visibility.
                If m_SetData.Configuration.VaRmKind(iRmA, iRmB) = 0 Then
                    m_Rm(iRmA, iRmB).Visible = False
                Else
                    m_Rm(iRmA, iRmB).Visible = True
                End If
            Next iRmB
        Next iRmA

    End Sub

    ''' <summary>
    ''' Only PanelAmp itself is toggled, and the controls inside it are drawn only while it is
    ''' visible.
    ''' </summary>
    Private Sub SetVisibleAmp(ByVal bVal As Boolean)

        PanelAmp.Visible = bVal

    End Sub

    ''' <summary>
    ''' Shows or hides all six Att panels, over the range 0 to 5 taken from the array. The speaker
    ''' panels and output labels keep their current visibility.
    ''' </summary>
    Private Sub SetVisibleAtt(ByVal bVal As Boolean)

        Dim i As Integer
        Dim loopMin As Integer
        Dim loopMax As Integer

        loopMin = LBound(m_PanelAtt)
        loopMax = UBound(m_PanelAtt)

        For i = loopMin To loopMax
            m_PanelAtt(i).Visible = bVal
        Next i

    End Sub


End Class
