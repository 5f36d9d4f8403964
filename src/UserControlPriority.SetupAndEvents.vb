' Shows and edits call priority settings held in a ClassSetData, with one layout for the general
' menu (Display.SelectMenu 7) and another for the emergency menu (8). On load, the designer
' controls are gathered into row arrays and the priority combos are given centred owner-drawn
' text. InitPriority then fills the rows for the current menu from SetData and the TB_ tables,
' lays out the variable rows, and shows the matching panels. Menu buttons switch
' Display.SelectMenu and rebuild. Combo selections and the priority-control radio images write
' back into SetData.General.Priority.
Partial Public Class UserControlPriority
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' ObjectData設定
    ''' </summary>
    Public Property SetData() As ClassSetData
        Get
            Return m_SetData
        End Get
        Set(ByVal value As ClassSetData)
            ' Nearly every member reads m_SetData without a null check; only the two change/click
            ' handlers guard against Nothing. It must therefore be assigned before InitPriority
            ' runs.
            m_SetData = value
        End Set
    End Property

    ''' <summary>
    ''' Menu select ON image
    ''' </summary>
    ''' <remarks></remarks>
    Private m_ImageMenuOn As Image = My.Resources.button_menu_select_green
    ''' <summary>
    ''' Menu select OFF image
    ''' </summary>
    ''' <remarks></remarks>
    Private m_ImageMenuOff As Image = My.Resources.button_menu_no_select_green

	Private pnlGenRow(15) As Panel
	Private lblGenName(15) As Label
	Private lblGenGivenName(15) As Label
	''' <summary>
	''' Only the first 14 general rows have a combo. Rows 14 and 15 are the BGM rows, shown through
	''' lblGenPriorityBgm, so loops over cmbGenPriority stop at index 13.
	''' </summary>
	Private cmbGenPriority(13) As ComboBox
	Private lblGenPriorityBgm(1) As Label
	Private lblGenIntAtt(15) As Label
	Private lblGenExtAtt(15) As Label
	Private lblGenMstVol(15) As Label
	Private pnlEmgRow(6) As Panel
	Private lblEmgName(6) As Label
	Private lblEmgGivenName(6) As Label
	Private lblEmgPriority(6) As Label
	Private lblEmgIntAtt(6) As Label
	Private lblEmgExtAtt(6) As Label
	Private lblEmgMstVol(6) As Label
	''' <summary>
	''' Y positions 30 px apart for the rows placed at run time in SetPriorityData and
	''' SetLocalInputPriorityData. Callers index it with counts taken from SetData, so those indexes
	''' must stay within 0–5.
	''' </summary>
	Private tb_RmBgmLocY() As Integer = {303, 333, 363, 393, 423, 453}

    ''' <summary>
    ''' One local-input row per Ve index 0–8, each bundling its panel, labels and priority combo.
    ''' </summary>
    Private InputCtrls(8) As RowControls

    Public Sub New()

		' この呼び出しは、Windows フォーム デザイナで必要です。
		InitializeComponent()

		' InitializeComponent() 呼び出しの後で初期化を追加します。

	End Sub

	Private Sub UserControlPriority_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
		Dim nLoop1 As Integer
		Dim nLoop2 As Integer

		' Must run first, because the loops below and every later method index the arrays it
		' fills.
		SetControlToTable()

		For nLoop1 = LBound(cmbGenPriority) To UBound(cmbGenPriority)
			cmbGenPriority(nLoop1).DropDownStyle = ComboBoxStyle.DropDownList
			cmbGenPriority(nLoop1).DrawMode = DrawMode.OwnerDrawFixed
			AddHandler cmbGenPriority(nLoop1).DrawItem, AddressOf ComboBoxGenPriority1_DrawItem
		Next

        For nLoop2 = LBound(InputCtrls) To UBound(InputCtrls)
            ' Only the DrawItem handler is attached here; the drop-down style and draw mode of
            ' these combos are not set in this loop.
            AddHandler InputCtrls(nLoop2).Priority.DrawItem, AddressOf ComboBoxGenPriority1_DrawItem
        Next
    End Sub

	''' <summary>
	''' 話先優先順位 初期化
	''' </summary>
	''' <remarks></remarks>
	Public Sub InitPriority()
		UpdateMenu()

		' The rows are filled and laid out before DispControlPriority makes the panels visible.
		SetPriorityData()

		DispControlPriority()
	End Sub

	Private Sub DispControlPriority()
		LabelControl.Visible = True

		' Any other menu value leaves the data panels as they were, and only LabelControl and the
		' control itself become visible.
		Select Case Display.SelectMenu
			Case 7
				PanelPriorityControl.Visible = True
				PanelPriorityControl.Enabled = True
				PanelGenTitle.Visible = True
				PanelGenTitle.Location = New Point(12, 80)
				PanelGenData.Visible = True
				PanelGenData.Location = New Point(12, 110)
				PanelEmgData.Visible = False
			Case 8
				PanelPriorityControl.Visible = True
				' In the emergency menu the control panel is shown but disabled, matching the
				' grayscale radio images set by UpdatePriorityControl.
				PanelPriorityControl.Enabled = False
				PanelGenTitle.Visible = False
				PanelGenData.Visible = False
				PanelEmgData.Visible = True
				PanelEmgData.Location = New Point(12, 100)
		End Select

		Me.Visible = True
	End Sub

	Private Sub ComboBoxGenPriority1_DrawItem(sender As System.Object, e As System.Windows.Forms.DrawItemEventArgs)
		Dim selectTextBrush
		e.DrawBackground()

		Dim senderComboBox As ComboBox = DirectCast(sender, ComboBox)

		Dim sText As String
		' Index -1 is the edit portion with no item, so the combo's current Text is drawn instead.
		If e.Index > -1 Then
			sText = senderComboBox.Items(e.Index).ToString()
		Else
			sText = senderComboBox.Text
		End If

		' Takes the family from the event font but the size from the combo's own font, so the text
		' scales with the combo.
		Dim font As New Font(e.Font.Name, senderComboBox.Font.Size)
		selectTextBrush = New SolidBrush(e.ForeColor)
		Dim alignCenter As New StringFormat()
		Dim rect As New RectangleF()
		rect.X = e.Bounds.X
		rect.Y = e.Bounds.Y
		rect.Width = e.Bounds.Width
		rect.Height = e.Bounds.Height
		alignCenter.Alignment = StringAlignment.Center

		e.Graphics.DrawString(sText, font, selectTextBrush, rect, alignCenter)

		' These GDI objects are created on every draw call, so they are disposed here to avoid
		' leaking one set per item drawn.
		alignCenter.Dispose()
		font.Dispose()
		selectTextBrush.Dispose()

		e.DrawFocusRectangle()
	End Sub


	''' <summary>
	''' コントロールを配列へ設定
	''' </summary>
	''' <remarks></remarks>
	Private Sub SetControlToTable()
		pnlGenRow(0) = PanelGenRow1
		pnlGenRow(1) = PanelGenRow2
		pnlGenRow(2) = PanelGenRow3
		pnlGenRow(3) = PanelGenRow4
		pnlGenRow(4) = PanelGenRow5
		pnlGenRow(5) = PanelGenRow6
		pnlGenRow(6) = PanelGenRow7
		pnlGenRow(7) = PanelGenRow8
		pnlGenRow(8) = PanelGenRow9
		pnlGenRow(9) = PanelGenRow10
		pnlGenRow(10) = PanelGenRow11
		pnlGenRow(11) = PanelGenRow12
		pnlGenRow(12) = PanelGenRow13
		pnlGenRow(13) = PanelGenRow14
		pnlGenRow(14) = PanelGenRow15
		pnlGenRow(15) = PanelGenRow16

		lblGenName(0) = LabelGenName1
		lblGenName(1) = LabelGenName2
		lblGenName(2) = LabelGenName3
		lblGenName(3) = LabelGenName4
		lblGenName(4) = LabelGenName5
		lblGenName(5) = LabelGenName6
		lblGenName(6) = LabelGenName7
		lblGenName(7) = LabelGenName8
		lblGenName(8) = LabelGenName9
		lblGenName(9) = LabelGenName10
		lblGenName(10) = LabelGenName11
		lblGenName(11) = LabelGenName12
		lblGenName(12) = LabelGenName13
		lblGenName(13) = LabelGenName14
		lblGenName(14) = LabelGenName15
		lblGenName(15) = LabelGenName16

		lblGenGivenName(0) = LabelGenGivenName1
		lblGenGivenName(1) = LabelGenGivenName2
		lblGenGivenName(2) = LabelGenGivenName3
		lblGenGivenName(3) = LabelGenGivenName4
		lblGenGivenName(4) = LabelGenGivenName5
		lblGenGivenName(5) = LabelGenGivenName6
		lblGenGivenName(6) = LabelGenGivenName7
		lblGenGivenName(7) = LabelGenGivenName8
		lblGenGivenName(8) = LabelGenGivenName9
		lblGenGivenName(9) = LabelGenGivenName10
		lblGenGivenName(10) = LabelGenGivenName11
		lblGenGivenName(11) = LabelGenGivenName12
		lblGenGivenName(12) = LabelGenGivenName13
		lblGenGivenName(13) = LabelGenGivenName14
		lblGenGivenName(14) = LabelGenGivenName15
		lblGenGivenName(15) = LabelGenGivenName16

		cmbGenPriority(0) = ComboBoxGenPriority1
		cmbGenPriority(1) = ComboBoxGenPriority2
		cmbGenPriority(2) = ComboBoxGenPriority3
		cmbGenPriority(3) = ComboBoxGenPriority4
		cmbGenPriority(4) = ComboBoxGenPriority5
		cmbGenPriority(5) = ComboBoxGenPriority6
		cmbGenPriority(6) = ComboBoxGenPriority7
		cmbGenPriority(7) = ComboBoxGenPriority8
		cmbGenPriority(8) = ComboBoxGenPriority9
		cmbGenPriority(9) = ComboBoxGenPriority10
		cmbGenPriority(10) = ComboBoxGenPriority11
		cmbGenPriority(11) = ComboBoxGenPriority12
		cmbGenPriority(12) = ComboBoxGenPriority13
		cmbGenPriority(13) = ComboBoxGenPriority14

		lblGenPriorityBgm(0) = LabelGenPriorityBgm1
		lblGenPriorityBgm(1) = LabelGenPriorityBgm2

		lblGenIntAtt(0) = LabelGenIntAtt1
		lblGenIntAtt(1) = LabelGenIntAtt2
		lblGenIntAtt(2) = LabelGenIntAtt3
		lblGenIntAtt(3) = LabelGenIntAtt4
		lblGenIntAtt(4) = LabelGenIntAtt5
		lblGenIntAtt(5) = LabelGenIntAtt6
		lblGenIntAtt(6) = LabelGenIntAtt7
		lblGenIntAtt(7) = LabelGenIntAtt8
		lblGenIntAtt(8) = LabelGenIntAtt9
		lblGenIntAtt(9) = LabelGenIntAtt10
		lblGenIntAtt(10) = LabelGenIntAtt11
		lblGenIntAtt(11) = LabelGenIntAtt12
		lblGenIntAtt(12) = LabelGenIntAtt13
		lblGenIntAtt(13) = LabelGenIntAtt14
		lblGenIntAtt(14) = LabelGenIntAtt15
		lblGenIntAtt(15) = LabelGenIntAtt16

		lblGenExtAtt(0) = LabelGenExtAtt1
		lblGenExtAtt(1) = LabelGenExtAtt2
		lblGenExtAtt(2) = LabelGenExtAtt3
		lblGenExtAtt(3) = LabelGenExtAtt4
		lblGenExtAtt(4) = LabelGenExtAtt5
		lblGenExtAtt(5) = LabelGenExtAtt6
		lblGenExtAtt(6) = LabelGenExtAtt7
		lblGenExtAtt(7) = LabelGenExtAtt8
		lblGenExtAtt(8) = LabelGenExtAtt9
		lblGenExtAtt(9) = LabelGenExtAtt10
		lblGenExtAtt(10) = LabelGenExtAtt11
		lblGenExtAtt(11) = LabelGenExtAtt12
		lblGenExtAtt(12) = LabelGenExtAtt13
		lblGenExtAtt(13) = LabelGenExtAtt14
		lblGenExtAtt(14) = LabelGenExtAtt15
		lblGenExtAtt(15) = LabelGenExtAtt16

		lblGenMstVol(0) = LabelGenMstVol1
		lblGenMstVol(1) = LabelGenMstVol2
		lblGenMstVol(2) = LabelGenMstVol3
		lblGenMstVol(3) = LabelGenMstVol4
		lblGenMstVol(4) = LabelGenMstVol5
		lblGenMstVol(5) = LabelGenMstVol6
		lblGenMstVol(6) = LabelGenMstVol7
		lblGenMstVol(7) = LabelGenMstVol8
		lblGenMstVol(8) = LabelGenMstVol9
		lblGenMstVol(9) = LabelGenMstVol10
		lblGenMstVol(10) = LabelGenMstVol11
		lblGenMstVol(11) = LabelGenMstVol12
		lblGenMstVol(12) = LabelGenMstVol13
		lblGenMstVol(13) = LabelGenMstVol14
		lblGenMstVol(14) = LabelGenMstVol15
		lblGenMstVol(15) = LabelGenMstVol16


		pnlEmgRow(0) = PanelEmgRow1
		pnlEmgRow(1) = PanelEmgRow2
		pnlEmgRow(2) = PanelEmgRow3
		pnlEmgRow(3) = PanelEmgRow4
		pnlEmgRow(4) = PanelEmgRow5
		pnlEmgRow(5) = PanelEmgRow6
		pnlEmgRow(6) = PanelEmgRow7

		lblEmgName(0) = LabelEmgName1
		lblEmgName(1) = LabelEmgName2
		lblEmgName(2) = LabelEmgName3
		lblEmgName(3) = LabelEmgName4
		lblEmgName(4) = LabelEmgName5
		lblEmgName(5) = LabelEmgName6
		lblEmgName(6) = LabelEmgName7

		lblEmgGivenName(0) = LabelEmgGivenName1
		lblEmgGivenName(1) = LabelEmgGivenName2
		lblEmgGivenName(2) = LabelEmgGivenName3
		lblEmgGivenName(3) = LabelEmgGivenName4
		lblEmgGivenName(4) = LabelEmgGivenName5
		lblEmgGivenName(5) = LabelEmgGivenName6
		lblEmgGivenName(6) = LabelEmgGivenName7

		lblEmgPriority(0) = LabelEmgPriority1
		lblEmgPriority(1) = LabelEmgPriority2
		lblEmgPriority(2) = LabelEmgPriority3
		lblEmgPriority(3) = LabelEmgPriority4
		lblEmgPriority(4) = LabelEmgPriority5
		lblEmgPriority(5) = LabelEmgPriority6
		lblEmgPriority(6) = LabelEmgPriority7

		lblEmgIntAtt(0) = LabelEmgIntAtt1
		lblEmgIntAtt(1) = LabelEmgIntAtt2
		lblEmgIntAtt(2) = LabelEmgIntAtt3
		lblEmgIntAtt(3) = LabelEmgIntAtt4
		lblEmgIntAtt(4) = LabelEmgIntAtt5
		lblEmgIntAtt(5) = LabelEmgIntAtt6
		lblEmgIntAtt(6) = LabelEmgIntAtt7

		lblEmgExtAtt(0) = LabelEmgExtAtt1
		lblEmgExtAtt(1) = LabelEmgExtAtt2
		lblEmgExtAtt(2) = LabelEmgExtAtt3
		lblEmgExtAtt(3) = LabelEmgExtAtt4
		lblEmgExtAtt(4) = LabelEmgExtAtt5
		lblEmgExtAtt(5) = LabelEmgExtAtt6
		lblEmgExtAtt(6) = LabelEmgExtAtt7

		lblEmgMstVol(0) = LabelEmgMstVol1
		lblEmgMstVol(1) = LabelEmgMstVol2
		lblEmgMstVol(2) = LabelEmgMstVol3
		lblEmgMstVol(3) = LabelEmgMstVol4
		lblEmgMstVol(4) = LabelEmgMstVol5
		lblEmgMstVol(5) = LabelEmgMstVol6
		lblEmgMstVol(6) = LabelEmgMstVol7
		InputCtrls(0) = New RowControls(PanelLocalInputnRow1, LabelLocalInputName1, LabelLocalInputGivenName1, ComboBoxLocalInputPriority1, LabelLocalInputAtt1, LabelLocalInputExtAtt1, LabelLocalInputMstVol1)
		InputCtrls(1) = New RowControls(PanelLocalInputnRow2, LabelLocalInputName2, LabelLocalInputGivenName2, ComboBoxLocalInputPriority2, LabelLocalInputAtt2, LabelLocalInputExtAtt2, LabelLocalInputMstVol2)
		InputCtrls(2) = New RowControls(PanelLocalInputnRow3, LabelLocalInputName3, LabelLocalInputGivenName3, ComboBoxLocalInputPriority3, LabelLocalInputAtt3, LabelLocalInputExtAtt3, LabelLocalInputMstVol3)
		InputCtrls(3) = New RowControls(PanelLocalInputnRow4, LabelLocalInputName4, LabelLocalInputGivenName4, ComboBoxLocalInputPriority4, LabelLocalInputAtt4, LabelLocalInputExtAtt4, LabelLocalInputMstVol4)
		InputCtrls(4) = New RowControls(PanelLocalInputnRow5, LabelLocalInputName5, LabelLocalInputGivenName5, ComboBoxLocalInputPriority5, LabelLocalInputAtt5, LabelLocalInputExtAtt5, LabelLocalInputMstVol5)
		InputCtrls(5) = New RowControls(PanelLocalInputnRow6, LabelLocalInputName6, LabelLocalInputGivenName6, ComboBoxLocalInputPriority6, LabelLocalInputAtt6, LabelLocalInputExtAtt6, LabelLocalInputMstVol6)
		InputCtrls(6) = New RowControls(PanelLocalInputnRow7, LabelLocalInputName7, LabelLocalInputGivenName7, ComboBoxLocalInputPriority7, LabelLocalInputAtt7, LabelLocalInputExtAtt7, LabelLocalInputMstVol7)
		InputCtrls(7) = New RowControls(PanelLocalInputnRow8, LabelLocalInputName8, LabelLocalInputGivenName8, ComboBoxLocalInputPriority8, LabelLocalInputAtt8, LabelLocalInputExtAtt8, LabelLocalInputMstVol8)
		InputCtrls(8) = New RowControls(PanelLocalInputnRow9, LabelLocalInputName9, LabelLocalInputGivenName9, ComboBoxLocalInputPriority9, LabelLocalInputAtt9, LabelLocalInputExtAtt9, LabelLocalInputMstVol9)
	End Sub

	Private Sub SetPriorityData()
		Dim nGenCnt As Integer = 0
		Dim nGenbgmCnt As Integer
		Dim nLoop As Integer
		Dim strPriority As String
		' The bypass label text is reused below for the emergency attenuation and volume columns.
		strPriority = ClsLanguage.LabelPrioprityBypass
		Dim nDispNumSub As Integer
		nGenbgmCnt = 0
		nDispNumSub = 0
		Dim nPanelRowLocX As Integer = 0
		Dim nPanelRowLocY As Integer = 0
		Dim nVpaVeSta As Integer = 0
		Dim nVpaVeEnd As Integer = 0

		UpdatePriorityControl()

		Select Case Display.SelectMenu
			Case 7
				' Runs before the loop below reads m_PriorityItemIdx and sets SelectedIndex on the
				' general combos.
				CreateGenPriority()
				For nLoop = LBound(cmbGenPriority) To UBound(cmbGenPriority)
					lblGenName(nLoop).Text = TB_GenSoundSourceName(nLoop)
					' Stored priorities are 1-based, so a value of 3 selects position
					' m_PriorityItemIdx(2). Setting SelectedIndex in code raises
					' SelectedIndexChanged, so the handler below writes the selected item's data
					' back into General.Priority.
					cmbGenPriority(nLoop).SelectedIndex = m_PriorityItemIdx(m_SetData.General.Priority(nLoop) - 1)
				Next
				For nGenCnt = 14 To 15
					lblGenName(nGenCnt).Text = TB_GenSoundSourceName(nGenCnt)
				Next

				SetGenName()

				' The BGM rows 14 and 15 have no combo and only get their info refreshed from
				' Priority(14) and Priority(15).
				For nGenbgmCnt = 0 To 1
					nDispNumSub = 14 + nGenbgmCnt
					SetGenPriorityInfo(m_SetData.General.Priority(nDispNumSub), nDispNumSub)
				Next

				For nLoop = LBound(pnlGenRow) To UBound(pnlGenRow)
					pnlGenRow(nLoop).Visible = True
				Next

				' Rows 10–13 are hidden first and then re-shown one by one. For example, if kinds
				' 6 and 8 are present, row 10 lands at Y 303 and row 12 at Y 333, so there are no
				' gaps.
				For nLoop = 0 To 3
					pnlGenRow(nLoop + 10).Visible = False
				Next

				Dim nDispNum As Integer = 0
				nPanelRowLocX = pnlGenRow(0).Location.X
				For nLoop = 0 To 3
					If (GetVaRmKindPos(nLoop + 6, nVpaVeSta, nVpaVeEnd)) Then
						' AutoScrollPosition.Y is zero or negative once the panel is scrolled.
						' Adding it turns the layout Y into the client coordinate that Location
						' expects.
						nPanelRowLocY = tb_RmBgmLocY(nDispNum) + PanelGenData.AutoScrollPosition.Y
						pnlGenRow(nLoop + 10).Location = New Point(nPanelRowLocX, nPanelRowLocY)
						pnlGenRow(nLoop + 10).Visible = True
						nDispNum = nDispNum + 1
					End If
				Next

				' BGM設定行
				nGenbgmCnt = 0
				nPanelRowLocX = pnlGenRow(0).Location.X
				For nLoop = 0 To 1
					' The BGM rows take the two slots starting at VaRmNumber. For example,
					' VaRmNumber 2 puts them at Y 363 and 393. VaRmNumber must be at most 4 to
					' stay inside tb_RmBgmLocY.
					nPanelRowLocY = tb_RmBgmLocY(m_SetData.Configuration.VaRmNumber + nLoop) + PanelGenData.AutoScrollPosition.Y
					pnlGenRow(nLoop + 14).Location = New Point(nPanelRowLocX, nPanelRowLocY)
					pnlGenRow(nLoop + 14).Visible = True
				Next
			Case 8
				Dim nDispNum As Integer = 0
				' Sources 0, 3, 1 and 4 are kept only when GetVaRmKindPos reports kinds 1, 2, 3
				' and 4 respectively; any other source is always listed.
				For nLoop = LBound(TB_EmgSoundSourceName) To UBound(TB_EmgSoundSourceName)
					Select Case nLoop
						Case 0
							If Not (GetVaRmKindPos(1, nVpaVeSta, nVpaVeEnd)) Then
								Continue For
							End If
						Case 3
							If Not (GetVaRmKindPos(2, nVpaVeSta, nVpaVeEnd)) Then
								Continue For
							End If
						Case 1
							If Not (GetVaRmKindPos(3, nVpaVeSta, nVpaVeEnd)) Then
								Continue For
							End If
						Case 4
							If Not (GetVaRmKindPos(4, nVpaVeSta, nVpaVeEnd)) Then
								Continue For
							End If
					End Select
					' nDispNum advances only for kept sources, so skipped sources leave no empty
					' rows.
					lblEmgName(nDispNum).Text = TB_EmgSoundSourceName(nLoop)
					lblEmgPriority(nDispNum).Text = TB_EmgPriority(nLoop).ToString
					lblEmgIntAtt(nDispNum).Text = strPriority
					lblEmgExtAtt(nDispNum).Text = strPriority
					lblEmgMstVol(nDispNum).Text = strPriority
					nDispNum = nDispNum + 1
				Next

				SetEmgName()

				' Rows 3–6 are hidden, and then the first VaMfNumber of them are shown again.
				' VaMfNumber must be at most 4 to stay inside pnlEmgRow.
				For nLoop = 0 To 3
					pnlEmgRow(nLoop + 3).Visible = False
				Next

				For nLoop = 0 To m_SetData.Configuration.VaMfNumber - 1
					pnlEmgRow(nLoop + 3).Visible = True
				Next
		End Select
		' Runs for both menus. In the emergency menu it only hides every local-input row.
		SetLocalInputPriorityData()
	End Sub
	Private Sub SetLocalInputPriorityData()

		Dim cmn_ve_num As Integer
		Dim nLoop As Integer
		Dim nDispNum As Integer
		Dim nPanelRowLocY As Integer

		cmn_ve_num = m_SetData.Configuration.CmnVeNumber
		nPanelRowLocY = 0
		' Starts 3 px below the second BGM row. For example, VaRmNumber 2 gives 393 + row height +
		' 3, adjusted for scrolling.
		nPanelRowLocY = tb_RmBgmLocY(m_SetData.Configuration.VaRmNumber + 1) + pnlGenRow(0).Height + 3 + PanelGenData.AutoScrollPosition.Y
		Select Case Display.SelectMenu
			Case 7
				For nDispNum = 0 To 8
					' A Ve index gets a row only when it is below CmnVeNumber and its LocalInput
					' flag is 1; the rest are hidden.
					If (nDispNum < cmn_ve_num) And (m_SetData.Configuration.Ve(nDispNum).LocalInput = 1) Then
						InputCtrls(nDispNum).Unit.Text = String.Format("{0}({1})", ClsLanguage.LabelVe, (nDispNum + 1))
						InputCtrls(nDispNum).Name.Text = String.Format(ClsLanguage.LabelNamingELocalInput, nDispNum + 1)
						InputCtrls(nDispNum).Priority.Items.Clear()

						For nLoop = LBound(TB_GenPriority) To UBound(TB_GenPriority)
							' Column 0 "1" marks an offered entry, column 1 is the shown text and
							' column 2 the stored value.
							If (TB_GenPriority(nLoop, 0) = "1") And (TB_GenPriority(nLoop, 2) <> "7") Then
								InputCtrls(nDispNum).Priority.Items.Add(New ClassItemDataList(TB_GenPriority(nLoop, 1), CInt(TB_GenPriority(nLoop, 2))))
							End If
						Next
						' LocalInputPriority is also 1-based, like General.Priority. This list leaves out 7,
						' which the setting file reader accepts (the bounds of row 0), so a stored 7 selects
						' nothing, as a value the general list does not offer does.
						If m_SetData.General.Priority.LocalInputPriority(nDispNum) = 7 Then
							InputCtrls(nDispNum).Priority.SelectedIndex = -1
						Else
							InputCtrls(nDispNum).Priority.SelectedIndex = m_PriorityItemIdx(m_SetData.General.Priority.LocalInputPriority(nDispNum) - 1)
						End If
						SetLocalInputPriorityInfo(InputCtrls(nDispNum))
						InputCtrls(nDispNum).Row.Top = nPanelRowLocY
						' Each shown row starts 3 px below the previous one, so hidden Ve indexes
						' leave no gap.
						nPanelRowLocY = InputCtrls(nDispNum).Row.Bottom + 3
						InputCtrls(nDispNum).Row.Visible = True
					Else
						InputCtrls(nDispNum).Row.Visible = False
					End If
				Next
			Case 8
				' Row visibility is reset for all nine rows so no general-menu rows stay visible.
				For nLoop = 0 To 8
					InputCtrls(nLoop).Row.Visible = False
				Next
		End Select

	End Sub

	Private Sub ComboBoxGenPriority1_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles ComboBoxGenPriority1.SelectedIndexChanged, ComboBoxGenPriority12.SelectedIndexChanged, ComboBoxGenPriority11.SelectedIndexChanged, ComboBoxGenPriority10.SelectedIndexChanged, ComboBoxGenPriority9.SelectedIndexChanged, ComboBoxGenPriority8.SelectedIndexChanged, ComboBoxGenPriority7.SelectedIndexChanged, ComboBoxGenPriority6.SelectedIndexChanged, ComboBoxGenPriority5.SelectedIndexChanged, ComboBoxGenPriority4.SelectedIndexChanged, ComboBoxGenPriority3.SelectedIndexChanged, ComboBoxGenPriority2.SelectedIndexChanged, ComboBoxGenPriority14.SelectedIndexChanged, ComboBoxGenPriority13.SelectedIndexChanged
		If (m_SetData Is Nothing) Then
			Exit Sub
		End If
		Dim senderComboBox As ComboBox = DirectCast(sender, ComboBox)
		' The control name supplies a 1-based number. If it yields 12 for ComboBoxGenPriority12,
		' index 11 of General.Priority is updated.
		Dim nPriorityNumber As Integer = GetStringNumber(senderComboBox.Name)
		Dim nIndex As Integer = nPriorityNumber - 1
		' A cleared selection (index -1) writes nothing, which keeps the stored value.
		If (senderComboBox.SelectedIndex < 0) Then
			Exit Sub
		End If

		' The item is read from cmbGenPriority(nIndex), not from sender, so the name number must
		' match the array position set in SetControlToTable.
		Dim ItemData As ClassItemDataList = DirectCast(cmbGenPriority(nIndex).Items(cmbGenPriority(nIndex).SelectedIndex), ClassItemDataList)
		' The stored value is the item's ItemData, i.e. column 2 of TB_GenPriority, not the list
		' position.
		m_SetData.General.Priority(nIndex) = ItemData.ItemData

		SetGenPriorityInfo(m_SetData.General.Priority(nIndex), nIndex)
		SetGenCIPriMix7(nIndex)
	End Sub

	''' <summary>
	''' メニュー以外のコントロールを"Visible false"にする
	''' </summary>
	Public Sub SetNonDisplayExceptMenu()
		' Everything except the menu is hidden; DispControlPriority shows the right panels again
		' after InitPriority rebuilds them.
		LabelControl.Visible = False
		PanelPriorityControl.Visible = False
		PanelGenData.Visible = False
		PanelEmgData.Visible = False
	End Sub

	''' <summary>
	''' Menu General click
	''' </summary>
	Private Sub ButtonGeneral_Click(sender As System.Object, e As System.EventArgs) Handles ButtonPriorityMenuGen.Click
		Logger.Debug("")

		' Clicking the already selected menu does nothing, which avoids rebuilding the same view.
		If (Display.SelectMenu = 7) Then
			Exit Sub
		End If

		' 画面関連初期化
		SetNonDisplayExceptMenu()
		' 画面表示用メニュー選択項目保持
		UpdateSelectMenu(7)
        ' The selection is updated first because every step of InitPriority branches on
        ' Display.SelectMenu.
        mUserControlPriority1.InitPriority()
    End Sub

	''' <summary>
	''' Menu Emergency click
	''' </summary>
	Private Sub ButtonEmergency_Click(sender As System.Object, e As System.EventArgs) Handles ButtonPriorityMenuEmg.Click
		Logger.Debug("")

		If (Display.SelectMenu = 8) Then
			Exit Sub
		End If

		' 画面関連初期化
		SetNonDisplayExceptMenu()
        ' 画面表示用メニュー選択項目保持
        UpdateSelectMenu(8)
        ' Same order as the general button: store menu 8, then rebuild through InitPriority.
        mUserControlPriority1.InitPriority()
    End Sub

	''' <summary>
	''' PriorityControl クリック
	''' </summary>
	''' <param name="sender"></param>
	''' <param name="e"></param>
	''' <remarks></remarks>
	Private Sub PictureBoxPriorityControl1_Click(sender As System.Object, e As System.EventArgs) Handles LabelPriorityControl1.Click, PictureBoxPriorityControl1.Click, LabelPriorityControl2.Click, PictureBoxPriorityControl2.Click
		If (m_SetData Is Nothing) Then
			Exit Sub
		End If

		Dim senderControl As Control = DirectCast(sender, Control)
		' Labels and picture boxes ending in 1 and 2 share this handler, so clicking either the
		' text or the image picks the same option.
		Dim nPriorityNumber As Integer = GetStringNumber(senderControl.Name)
		Dim nIndex As Integer = nPriorityNumber - 1

		Select Case Display.SelectMenu
			Case 7
				Select Case nPriorityNumber
					Case 1
						' Option 1 stores Control 0 and option 2 stores Control 1. In the
						' emergency menu nothing is stored, and the images are only redrawn.
						m_SetData.General.Priority.Control = 0
					Case 2
						m_SetData.General.Priority.Control = 1
					Case Else
				End Select
			Case 8
		End Select

		UpdatePriorityControl()
	End Sub

	Private Sub UpdatePriorityControl()
		Select Case Display.SelectMenu
			Case 7
				PanelPriorityControl.BackgroundImage = My.Resources.panel_PriorityControl
				' A Control value other than 0 or 1 leaves both radio images as they were.
				Select Case m_SetData.General.Priority.Control
					Case 0
						PictureBoxPriorityControl1.BackgroundImage = My.Resources.radio_button_on
						PictureBoxPriorityControl2.BackgroundImage = My.Resources.radio_button_off
					Case 1
						PictureBoxPriorityControl1.BackgroundImage = My.Resources.radio_button_off
						PictureBoxPriorityControl2.BackgroundImage = My.Resources.radio_button_on
					Case Else
				End Select
			Case 8
				' The emergency menu always shows grayscale images with option 1 on, whatever
				' Control holds.
				PanelPriorityControl.BackgroundImage = My.Resources.panel_PriorityControl_off
				PictureBoxPriorityControl1.BackgroundImage = My.Resources.radio_button_on_grayscale
				PictureBoxPriorityControl2.BackgroundImage = My.Resources.radio_button_off_grayscale
		End Select
	End Sub
End Class
