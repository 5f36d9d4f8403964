' Shared WinForms helpers for a configuration tool: log-word lookups, combo box setup and
' owner-draw painting, modal message dialogs, byte and name conversions, a network check, and
' screen navigation. JumpToSelectDisplay is the entry point for navigation. It routes a menu
' number to one of the private Disp routines. Most of those hide the user controls, record the
' selected menu in the shared Display object through UpdateSelectMenu, set up the target control
' and focus the matching FormMain button. The ResetError routines take entries from
' ErrorSummaryInfo and clear the indexes they point at inside the shared m_SetData. Many routines
' work on module-level state rather than parameters: m_SetData for settings, Display for the
' current screen and menu, and the mUserControl instances for what is shown.
Option Strict Off
Option Explicit On

Partial Public Module ModuleCommon

    ''' <summary>
    ''' Maps a 0/1 action code to a localized log word from ClsLanguage. The four sibling functions
    ''' below follow the same pattern with different word pairs, and any code other than 0 or 1
    ''' yields an empty string.
    ''' </summary>
    Private Function GetLogActionBreakMake(ByVal action As Integer) As String

        Dim retActionString As String = ""
        Select Case action
            Case 0
                retActionString = ClsLanguage.LogDataBlake
            Case 1
                retActionString = ClsLanguage.LogDataMake
        End Select
        Return retActionString

    End Function
    ''' <summary>
    ''' Same 0/1 mapping as the function above, but 0 maps to the hyphen word, so a log column can
    ''' show a dash instead of the break word.
    ''' </summary>
    Private Function GetLogActionHyphenMake(ByVal action As Integer) As String

        Dim retActionString As String = ""
        Select Case action
            Case 0
                retActionString = ClsLanguage.LogDataHyphen
            Case 1
                retActionString = ClsLanguage.LogDataMake
        End Select
        Return retActionString

    End Function
    Private Function GetLogActionOffOn(ByVal action As Integer) As String

        Dim retActionString As String = ""
        Select Case action
            Case 0
                retActionString = ClsLanguage.LogDataOff
            Case 1
                retActionString = ClsLanguage.LogDataOn
        End Select
        Return retActionString

    End Function
    Private Function GetLogActionHyphenOn(ByVal action As Integer) As String

        Dim retActionString As String = ""
        Select Case action
            Case 0
                retActionString = ClsLanguage.LogDataHyphen
            Case 1
                retActionString = ClsLanguage.LogDataOn
        End Select
        Return retActionString

    End Function
    ''' <summary>
    ''' 0 maps to the restoration text and 1 to the occurrence text; any other code gives an empty
    ''' string.
    ''' </summary>
    Private Function GetLogActionOkNg(ByVal action As Integer) As String

        Dim retActionString As String = ""
        Select Case action
            Case 0
                retActionString = ClsLanguage.LogDataRestorationOk
            Case 1
                retActionString = ClsLanguage.LogDataOccurrenceNg
        End Select
        Return retActionString

    End Function
    '***********************************************************************
    '* コンボボックスにアイテムを追加
    '***********************************************************************
    Public Sub CreateComboBox(ByVal cmb As ComboBox, ByVal item As String())

        Dim i As Integer = 0
        Dim c As Integer = 0

        ' ドロップダウンの幅を設定する
        With cmb
            ' The drop-down gets a fixed width of 250 and a height of 160, plus the dark
            ' background and white text, before any items are added.
            .DropDownWidth = 250
            .DropDownHeight = 160
            .MaxDropDownItems = 10
            .FlatStyle = FlatStyle.Standard
            .BackColor = Color.FromArgb(51, 51, 51)
            .ForeColor = Color.White
        End With

        ' Items are appended to whatever the list already holds and nothing is cleared, so calling
        ' this twice on the same combo box duplicates the entries. An empty array has UBound -1,
        ' so the loop adds nothing.
        For c = 0 To UBound(item)
            cmb.Items.Add(item(c))
        Next c

    End Sub
    '***********************************************************************
    '* コンボボックスにアイテムを追加
    '***********************************************************************
    Public Sub CreateComboBoxAutoWidth(ByVal cmb As ComboBox, ByVal item As String())

        Dim i As Integer = 0
        Dim c As Integer = 0

        ' Same as CreateComboBox except that DropDownWidth is left unchanged, so the drop-down
        ' keeps the width the combo box already has.
        With cmb
            .DropDownHeight = 160
            .MaxDropDownItems = 10
            .FlatStyle = FlatStyle.Standard
            .BackColor = Color.FromArgb(51, 51, 51)
            .ForeColor = Color.White
        End With

        For c = 0 To UBound(item)
            cmb.Items.Add(item(c))
        Next

    End Sub
    ''' <summary>
    ''' Has the DrawItem handler signature and casts sender to ComboBox, so it only works when
    ''' raised by a ComboBox. It paints one entry centered in its bounds.
    ''' </summary>
    Public Sub ComboBoxOrnerDraw_DrawItem_Center( _
    ByVal sender As Object, ByVal e As System.Windows.Forms.DrawItemEventArgs)
        e.DrawBackground()
        Dim strItemName As String
        Dim ComboBoxInstance As ComboBox

        ComboBoxInstance = CType(sender, ComboBox)

        ' Index -1 is the edit portion with no list item behind it, so the control's Text is drawn
        ' instead.
        If e.Index > -1 Then
            strItemName = ComboBoxInstance.Items.Item(e.Index).ToString
        Else
            strItemName = ComboBoxInstance.Text
        End If

        ' The font takes its family from the event but its size from the combo box, so the drawn
        ' text follows the control's Font.Size.
        Dim fnt As New Font(e.Font.Name, ComboBoxInstance.Font.Size)
        ' Because the brush is declared As Object, the DrawString call and the Dispose below are
        ' late-bound, which Option Strict Off permits.
        Dim sb As Object = New SolidBrush(e.ForeColor)
        Dim sf As New StringFormat
        sf.Alignment = StringAlignment.Center
        Dim rec As New RectangleF(e.Bounds.X, e.Bounds.Y, e.Bounds.Width, e.Bounds.Height)

        e.Graphics.DrawString(strItemName, fnt, sb, rec, sf)

        ' The string format, font and brush are created for each item and disposed here, after
        ' drawing and before the focus rectangle is drawn.
        sf.Dispose()
        fnt.Dispose()
        sb.Dispose()
        e.DrawFocusRectangle()
    End Sub
    ''' <summary>
    ''' Identical to the centered handler except that Near alignment places the text at the left
    ''' edge of the item bounds.
    ''' </summary>
    Public Sub ComboBoxOrnerDraw_DrawItem_Left( _
    ByVal sender As Object, ByVal e As System.Windows.Forms.DrawItemEventArgs)

        e.DrawBackground()
        Dim strItemName As String
        Dim ComboBoxInstance As ComboBox

        ComboBoxInstance = CType(sender, ComboBox)

        If e.Index > -1 Then
            strItemName = ComboBoxInstance.Items.Item(e.Index).ToString
        Else
            strItemName = ComboBoxInstance.Text
        End If

        Dim fnt As New Font(e.Font.Name, ComboBoxInstance.Font.Size)

        Dim sb As Object = New SolidBrush(e.ForeColor)
        Dim sf As New StringFormat
        Dim rec As RectangleF

        sf.Alignment = StringAlignment.Near
        rec = New RectangleF(e.Bounds.X, e.Bounds.Y, e.Bounds.Width, e.Bounds.Height)
        e.Graphics.DrawString(strItemName, fnt, sb, rec, sf)

        sf.Dispose()
        fnt.Dispose()
        sb.Dispose()
        e.DrawFocusRectangle()
    End Sub


    ''' <summary>
    ''' Returns True when at least one on/off cell for survItem, in the default character kind's
    ''' settings, equals SURV_ON. The scan covers the rows and positions chosen by the item's
    ''' display type from TB_SurvDispType, and the first match ends the search.
    ''' </summary>
    Private Function isSurvOnOff(ByVal survItem As Integer) As Boolean

        Dim retVal As Boolean = False
        Dim i As Integer
        Dim j As Integer
        Dim k As Integer
        Dim pos As Integer
        Dim ve As Integer
        Dim tdMax As Integer

        Dim survUnit As Integer
        Dim posMax As Integer

        Dim flag As Integer
        Dim rmMfKind As Integer
        Dim rmMfNo As Integer

        Dim action As Integer

        action = TB_SurvDispType(survItem)

        posMax = 0
        tdMax = 0
        survUnit = 0
        pos = 0
        ve = 0
        flag = 0
        rmMfKind = 0
        rmMfNo = 0

        ' Two items depend on the system type. The EMERFG item is always off for the RM200 and
        ' RM320 MF systems, and the EMERBO item is off for every other system type. The empty Case
        ' lines for EMERBO let those two system types fall through to the scan.
        Select Case survItem

            Case ModuleConst.COL_SURVKIND_EMERFG

                Select Case m_SetData.Configuration.SystemType
                    Case ModuleConst.SYS_TYPE_MF_RM200
                        Return False
                    Case ModuleConst.SYS_TYPE_MF_RM320
                        Return False
                End Select

            Case ModuleConst.COL_SURVKIND_EMERBO

                Select Case m_SetData.Configuration.SystemType
                    Case ModuleConst.SYS_TYPE_MF_RM200
                    Case ModuleConst.SYS_TYPE_MF_RM320
                    Case Else
                        Return False
                End Select
        End Select

        ' posMax is the number of positions (the second OnOff index) and tdMax the number of rows
        ' (the first index) to scan. For example, ACTION_CMN_VE with CmnVeNumber 2 gives posMax 3
        ' and scans MaxInputTd rows. An action not listed leaves posMax at 0, so no loop runs and
        ' the result is False.
        Select Case action
            Case ModuleConst.ACTION_INPUT
                posMax = ModuleConst.MaxInputData
                tdMax = ModuleConst.MaxInputTd
            Case ModuleConst.ACTION_VAMF
                posMax = 1
            Case ModuleConst.ACTION_COMMON
                posMax = 1
            Case ModuleConst.ACTION_VEMF
                posMax = m_SetData.Configuration.VaMfNumber
            Case ModuleConst.ACTION_VE
                posMax = m_SetData.Configuration.VaMfNumber
                ' Only ACTION_VE moves the single scanned row to 1; the other actions without a
                ' row count scan row 0.
                survUnit = 1
            Case ModuleConst.ACTION_CMN_VE
                posMax = (1 + m_SetData.Configuration.CmnVeNumber)
                tdMax = ModuleConst.MaxInputTd
            Case ModuleConst.ACTION_CMN
                posMax = (1 + m_SetData.Configuration.CmnVeNumber)
        End Select

        Select Case action
            ' A position is checked only when GetVaRmKindPos accepts its one-based slot number.
            ' Slots start at 1 here and at 6 for ACTION_VEMF below. rmMfKind and rmMfNo are passed
            ' in but not read here afterwards.
            Case ModuleConst.ACTION_COMMON
                For i = 0 To posMax - 1
                    If GetVaRmKindPos((1 + i), rmMfKind, rmMfNo) Then
                        If m_SetData.SurvGroup(ModuleConst.CN_CHARACTER_KIND_DEFAULT)(survItem).OnOff( _
                        survUnit, i) = ModuleConst.SURV_ON Then
                            retVal = True
                            Exit For
                        End If
                    End If
                Next
            Case ModuleConst.ACTION_VEMF
                For i = 0 To posMax - 1
                    If GetVaRmKindPos((6 + i), rmMfKind, rmMfNo) Then
                        If m_SetData.SurvGroup(ModuleConst.CN_CHARACTER_KIND_DEFAULT)(survItem).OnOff( _
                        survUnit, i) = ModuleConst.SURV_ON Then
                            retVal = True
                            Exit For
                        End If
                    End If
                Next

            Case Else

                ' With no row count, only row survUnit is checked at every position. Otherwise
                ' every row at every position is checked, and the first SURV_ON returns
                ' immediately.
                Select Case tdMax
                    Case 0
                        For i = 0 To posMax - 1
                            If m_SetData.SurvGroup(ModuleConst.CN_CHARACTER_KIND_DEFAULT)(survItem).OnOff( _
                            survUnit, i) = ModuleConst.SURV_ON Then
                                retVal = True
                                Exit For
                            End If
                        Next

                    Case Else

                        For i = 0 To posMax - 1
                            For j = 0 To tdMax - 1
                                If m_SetData.SurvGroup(ModuleConst.CN_CHARACTER_KIND_DEFAULT)(survItem).OnOff( _
                                j, i) = ModuleConst.SURV_ON Then
                                    retVal = True
                                    Return retVal
                                End If
                            Next j
                        Next i

                End Select

        End Select

        Return retVal

    End Function
    ''' <summary>
    ''' Keeps the outgoing menu in PreviousSelectMenu before overwriting Display.SelectMenu. When
    ''' leaving menu 0 with FormRmBox shown (OnDisp = 1), that window is closed first so it does not
    ''' stay open over another menu.
    ''' </summary>
    Public Sub UpdateSelectMenu(ByVal menuIdx As Integer)
        PreviousSelectMenu = Display.SelectMenu
        If PreviousSelectMenu = 0 Then
            If FormRmBox.OnDisp = 1 Then
                FormRmBox.Close()
            End If
        End If
        Display.SelectMenu = menuIdx
    End Sub
    ''' <summary>
    ''' Shows FormErrorMessage modally with no owner and returns the button result. The form is
    ''' disposed explicitly because ShowDialog does not dispose a modal form when it closes.
    ''' </summary>
    Public Function ShowError(ByVal msg As String) As System.Windows.Forms.DialogResult

        Dim f As New FormErrorMessage
        Dim dl As System.Windows.Forms.DialogResult

        f.ErrorMessage = msg
        dl = f.ShowDialog()
        f.Dispose()
        Return dl

    End Function
    ''' <summary>
    ''' The warning, question, yes/no/cancel and information helpers all follow the ShowError
    ''' pattern, but they pass owner to ShowDialog so the dialog is modal to that window. owner is
    ''' ByRef but never reassigned.
    ''' </summary>
    Public Function ShowWarning(ByVal msg As String, ByRef owner As IWin32Window) As System.Windows.Forms.DialogResult

        Dim f As New FormWarning
        Dim dl As System.Windows.Forms.DialogResult

        f.WarningMessage = msg
        dl = f.ShowDialog(owner)
        f.Dispose()
        Return dl

    End Function
    Public Function ShowQuestion(ByVal msg As String, ByRef owner As IWin32Window) As System.Windows.Forms.DialogResult

        Dim f As New FormQuestion
        Dim dl As System.Windows.Forms.DialogResult

        f.QuestionMessage = msg
        dl = f.ShowDialog(owner)
        f.Dispose()

        Return dl

    End Function
    ''' <summary>
    ''' FormYesNoCancel takes its text through QuestionMessage, the same property name FormQuestion
    ''' uses. The caller tells Yes, No and Cancel apart from the returned DialogResult.
    ''' </summary>
    Public Function ShowYesNoCancel(ByVal msg As String, ByRef owner As IWin32Window) As System.Windows.Forms.DialogResult

        Dim f As New FormYesNoCancel
        Dim dl As System.Windows.Forms.DialogResult

        f.QuestionMessage = msg
        dl = f.ShowDialog(owner)
        f.Dispose()

        Return dl

    End Function
    Public Function ShowInformation(ByVal msg As String, ByRef owner As IWin32Window) As System.Windows.Forms.DialogResult

        Dim f As New FormInformation
        Dim dl As System.Windows.Forms.DialogResult

        f.InformationMessage = msg
        dl = f.ShowDialog(owner)
        f.Dispose()

        Return dl

    End Function
    ''' <summary>
    ''' Clamps the form to SCREEN_WIDTH by SCREEN_HEIGHT. When a dimension is clamped, the matching
    ''' Left or Top moves to 0 so the shrunk form starts at the screen edge instead of keeping an
    ''' offset that could push it off screen. Forms already within the limits are left untouched.
    ''' </summary>
    Public Sub InitFormControls(ByVal FormName As Form)

        '' Scale先導入の場合以下は不要!!!
        '' フォームのサイズをスクリーンのサイズ以下に制限
        If FormName.Width > SCREEN_WIDTH Then
            FormName.Width = SCREEN_WIDTH
            FormName.Left = 0
        End If
        If FormName.Height > SCREEN_HEIGHT Then
            FormName.Height = SCREEN_HEIGHT
            FormName.Top = 0
        End If

    End Sub
    Public Function AbsConv(ByVal src As Byte) As Integer

        Dim dst As Integer
        dst = src

        If src < 0 Then
            dst = src * -1
        End If
        Return dst

    End Function
    ''' <summary>
    ''' Joins two bytes into one 16-bit value. byteOrder 0 takes bdats(0) as the high byte; any
    ''' other value takes bdats(1). Example: bytes {&amp;H12, &amp;H34} give &amp;H1234 = 4660 for
    ''' order 0 and &amp;H3412 = 13330 otherwise. Only the first two elements are read.
    ''' </summary>
    Public Function Conv2ByteLong(ByRef bdats() As Byte, ByVal byteOrder As Integer) As Long

        Dim hdat As Long
        Dim ldat As Long
        Dim ldat2Byte As Long

        If byteOrder = 0 Then
            hdat = bdats(0)
            ldat = bdats(1)
        Else
            hdat = bdats(1)
            ldat = bdats(0)
        End If
        ldat2Byte = (hdat << 8) + ldat
        Return ldat2Byte

    End Function
    ''' <summary>
    ''' Inverse of Conv2ByteLong with the same byteOrder meaning: the high byte is ldat shifted
    ''' right by 8 and the low byte is ldat And &amp;HFF. ldat is expected to be 0 to 65535 so the
    ''' high byte fits in a Byte. For example, 4660 with order 0 writes {&amp;H12, &amp;H34}. bdats
    ''' must already hold at least two elements.
    ''' </summary>
    Public Sub ConvLong2Byte(ByVal ldat As Long, ByRef bdats() As Byte, ByVal byteOrder As Integer)

        Dim hdat As Byte
        Dim ldat2Byte As Byte

        hdat = (ldat >> 8)
        ldat2Byte = ldat And &HFF

        If byteOrder = 0 Then
            bdats(0) = hdat
            bdats(1) = ldat2Byte
        Else
            bdats(1) = hdat
            bdats(0) = ldat2Byte

        End If

    End Sub
    '*********************************************************************
    'Function name: CheckInputName
    '
    'Description  : 入力項目の必須チェック
    '               0:OK（未入力を含む）、1:空白のみ、INPUTNAME_ERROR:文字数オーバーまたは
    '               設定データファイルの値に書けない文字（値の区切り文字、改行）
    '               The reader takes any result but 0 of a switch name as a broken line, and
    '               files hold empty names, so an empty name is 0.
    '*********************************************************************
    Public Function CheckInputName(ByVal KeyCode As String) As Integer
        Dim ret As Integer = 0

        ' The length and character test comes first, so a name that is both too long and all
        ' spaces returns INPUTNAME_ERROR, not 1. The forbidden set is the value delimiter plus
        ' carriage return and line feed. A name of three spaces returns 1, while leading spaces
        ' followed by other characters return 0.
        If KeyCode.Length > STRING_LENGTH_MAX OrElse KeyCode.IndexOfAny((SDF_VAL_DELIMITATION & vbCrLf).ToCharArray()) >= 0 Then
            ret = INPUTNAME_ERROR
        ElseIf KeyCode <> "" AndAlso KeyCode.Trim() = "" Then
            ret = 1
        End If

        Return ret
    End Function
    ''' <summary>
    ''' Checks the OS network state, then the configured device address, and only when both pass
    ''' does it read the device version into m_MainVersion. m_MainVersion is reset to 0 first, so
    ''' any failure leaves it at 0. Each failure shows a warning owned by owner and returns False.
    ''' </summary>
    Public Function IsNetworkAvailable(ByRef owner As IWin32Window) As Boolean
        Dim retVal As Boolean = False
        Dim cls As New ClassHttpFtp(m_SetData)
        Dim httpPath As String = ""
        Dim versionStr As String = ""
        Dim versionDate As String = ""

        m_MainVersion = 0

        retVal = My.Computer.Network.IsAvailable

        If retVal = False Then
            ShowWarning(ClsLanguage.ErrorMessageNetworkAvailable, owner)
        Else

            ' The ARP call runs before the ping; the return value comes from the ping alone.
            retVal = isArpDelete(m_SetData.Network.Ip)
            retVal = isPing(m_SetData.Network.Ip)
            If retVal = False Then
                ShowWarning(ClsLanguage.ErrorMessagePing, owner)
            Else
                m_MainVersion = cls.VersionGet
            End If

        End If
        Return retVal
    End Function
    ''' <summary>
    ''' Returns 1 when zoneNo exceeds zoneMax and 0 otherwise, so a zoneNo equal to zoneMax passes
    ''' and no lower bound is checked.
    ''' </summary>
    Public Function CheckZoneNo(ByVal zoneNo As Integer, ByVal zoneMax As Integer)

        Dim retVal As Integer = 0

        If zoneNo > zoneMax Then
            Return 1
        End If
        Return retVal
    End Function

    ''' <summary>
    ''' Routes a menu number to the display routine for that screen, recording it in
    ''' Display.SelectSetData first. Numbers 3 and 4 both open the general operation page, 5 and 6
    ''' the emergency one, and 7 and 8 the switch page. Numbers outside 0 to 13 only set
    ''' SelectSetData. vave, rmmf, rmNoIdx and dataIdx are forwarded only to the screens that take
    ''' them.
    ''' </summary>
    Public Sub JumpToSelectDisplay(ByVal menu As Integer, ByVal vave As Integer, _
                                   ByVal rmmf As Integer, ByVal rmNoIdx As Integer, _
                                    ByVal dataIdx As Integer)

        ' Jump to menu
        Display.SelectSetData = menu
        Select Case menu
            Case 0
                DispSystem()
            Case 1
                DispNaming(vave)
            Case 2
                DispZone()
            Case 3
                DispOperationGen(vave)
            Case 4
                DispOperationGen(vave)
            Case 5
                DispOperationEmg(vave)
            Case 6
                DispOperationEmg(vave)
            Case 7
                DispOperationRm(vave, rmmf, rmNoIdx, dataIdx)
            Case 8
                DispOperationRm(vave, rmmf, rmNoIdx, dataIdx)
            Case 9
                DispPriorityGen()
            Case 10
                DispPriorityEmg()
            Case 11
                DispSeverance(dataIdx)
            Case 12
                DispLog()
            Case 13
                DispErrorList()
        End Select

    End Sub
    ''' <summary>
    ''' Walks the error summary and clears the setting each entry points at. MessageIdx picks the
    ''' clearing routine: 0 zone name, 1 output terminal, 2 function; other indexes are skipped. A
    ''' missing summary or an empty list returns without work.
    ''' </summary>
    Public Sub ResetErrorInfo()

        Dim ErrDataInfo As ClassErrorDataInfo
        Dim ErrSumArray As ArrayList = Nothing
        Dim i As Integer
        Dim MessageIdx As Integer = 0
        i = 0

        If ErrorSummaryInfo Is Nothing Then
            Exit Sub
        End If

        ErrSumArray = ErrorSummaryInfo.ErrorSummaryArray

        If ErrSumArray.Count = 0 Then
            Exit Sub
        End If

        For i = 0 To ErrSumArray.Count - 1
            ' Each entry is cast to ClassErrorDataInfo, so the summary list must hold only that
            ' type.
            ErrDataInfo = CType(ErrorSummaryInfo.ErrorSummaryArray(i), ClassErrorDataInfo)

            MessageIdx = ErrDataInfo.MessageIdx

            Select Case MessageIdx
                Case 0
                    ResetErrorZoneInfo(ErrDataInfo)
                Case 1
                    ResetErrorCOutInfo(ErrDataInfo)
                Case 2
                    ResetErrorSurvInfo(ErrDataInfo)
            End Select

        Next

    End Sub
    ''' <summary>
    ''' Sets the zone-name index back to ZERO at the location an error entry describes. RmMfNo
    ''' arrives one-based and is made zero-based. Unit 0 addresses the top-level tables and Unit n
    ''' addresses Ve(n - 1). For switch kinds, ExpandedRmNo 0 selects the base unit, whose positions
    ''' 0 to 3 are its first four entries, and any other value selects an expansion table.
    ''' </summary>
    Public Sub ResetErrorZoneInfo(ByVal errData As ClassErrorDataInfo)

        Dim MessageIdx As Integer = 0

        Dim k As Integer = 0
        Dim j As Integer = 0

        Dim rowCnt As Integer = 0
        Dim rowPosition As Integer = 0

        Dim SetDataKind As Integer = 0
        Dim Unit As Integer = 0

        Dim RmMf As Integer = 0
        Dim RmMfNo As Integer = 0
        Dim Data As Integer = 0

        Dim ExpandedRmNo As Integer = 0
        Dim PositionIdx As Integer = 0

        MessageIdx = errData.MessageIdx

        SetDataKind = errData.SetDataKind
        Unit = errData.Unit

        RmMf = errData.RmMf - 1
        RmMfNo = errData.RmMfNo - 1
        Data = errData.Data - 1

        ExpandedRmNo = errData.ExpandedRmNo
        PositionIdx = errData.PositionIdx

        Select Case SetDataKind


            Case ModuleConst.ERR_IDX_GENERAL_ALL, ModuleConst.ERR_IDX_GENERAL_VE


                Select Case Unit
                    Case 0
                        m_SetData.General(PositionIdx).ZoneNameIdx = ModuleConst.ZERO
                    Case Else
                        m_SetData.General.Ve(Unit - 1)(PositionIdx).ZoneNameIdx = ModuleConst.ZERO
                End Select

            Case ModuleConst.ERR_IDX_EMERGENCY_ALL, ModuleConst.ERR_IDX_EMERGENCY_VE

                Select Case Unit
                    Case 0
                        m_SetData.Emergency(PositionIdx).ZoneNameIdx = ModuleConst.ZERO
                    Case Else
                        m_SetData.Emergency.Ve(Unit - 1)(PositionIdx).ZoneNameIdx = ModuleConst.ZERO
                End Select

            Case ModuleConst.ERR_IDX_OPE_SWITCH_VAMF_RM320
                Select Case Unit
                    Case 0
                        Select Case ExpandedRmNo
                            Case 0
                                Select Case PositionIdx
                                    Case 0, 1, 2, 3
                                        m_SetData.Configuration.VaMf(RmMfNo)(PositionIdx).ZoneNameIdx = ModuleConst.ZERO
                                    Case Else
                                        ' nop
                                End Select
                            Case Else
                                ' Positions past the first four map into expansion rows, using 20
                                ' as the row divisor and RM320_SW_MAX as the slot modulus. For
                                ' example, PositionIdx 27 gives rowCnt Floor(23 / 20) = 1.
                                rowCnt = CInt(Math.Floor((PositionIdx - 4) / 20))
                                rowPosition = (PositionIdx - 4) Mod RM320_SW_MAX
                                m_SetData.Configuration.VaMf(RmMfNo).Rm320(rowCnt)(rowPosition).ZoneNameIdx = ModuleConst.ZERO
                        End Select
                    Case Else
                        ' nop
                End Select


            Case ModuleConst.ERR_IDX_OPE_SWITCH_RM110
                ' nop
            Case ModuleConst.ERR_IDX_OPE_SWITCH_RM200

                Select Case Unit
                    Case 0
                        Select Case ExpandedRmNo
                            Case 0
                                Select Case PositionIdx
                                    Case 0, 1, 2, 3
                                        m_SetData.Configuration(RmMfNo)(PositionIdx).ZoneNameIdx = ModuleConst.ZERO
                                    Case Else
                                        ' Base-unit positions above 3 go to the RSw table, so
                                        ' position 4 is RSw(0).
                                        rowPosition = PositionIdx - 4
                                        m_SetData.Configuration(RmMfNo).RSw(rowPosition).ZoneNameIdx = ModuleConst.ZERO
                                End Select
                            Case Else
                                ' Here expansion positions start at RM200_SW_MAX, with ten slots
                                ' per row. For example, PositionIdx RM200_SW_MAX + 13 gives rowCnt
                                ' 1 and rowPosition 3.
                                rowCnt = CInt(Math.Floor((PositionIdx - RM200_SW_MAX) / 10))
                                rowPosition = (PositionIdx - RM200_SW_MAX) Mod 10
                                m_SetData.Configuration(RmMfNo).Rm210(rowCnt)(rowPosition).ZoneNameIdx = ModuleConst.ZERO
                        End Select
                    Case Else
                        Select Case ExpandedRmNo
                            Case 0
                                Select Case PositionIdx
                                    Case 0, 1, 2, 3
                                        ' The VE branch mirrors the Unit 0 branch but reaches the
                                        ' configuration through Ve(Unit - 1).
                                        m_SetData.Configuration.Ve(Unit - 1)(RmMfNo)(PositionIdx).ZoneNameIdx = ModuleConst.ZERO
                                    Case Else
                                        rowPosition = PositionIdx - 4
                                        m_SetData.Configuration.Ve(Unit - 1)(RmMfNo).RSw(rowPosition).ZoneNameIdx = ModuleConst.ZERO
                                End Select
                            Case Else
                                rowCnt = CInt(Math.Floor((PositionIdx - RM200_SW_MAX) / 10))
                                rowPosition = (PositionIdx - RM200_SW_MAX) Mod 10
                                m_SetData.Configuration.Ve(Unit - 1)(RmMfNo).Rm210(rowCnt)(rowPosition).ZoneNameIdx = ModuleConst.ZERO
                        End Select
                End Select
            Case Else
                ' nop

        End Select

    End Sub
    ''' <summary>
    ''' Uses the same location decoding as ResetErrorZoneInfo but clears output terminal indexes:
    ''' OutputTerminalNameIdx for general and emergency entries, OutputTerminalIdx for switch
    ''' entries. The first four base positions are left unchanged for every switch kind. For RM320,
    ''' all base positions are left unchanged.
    ''' </summary>
    Public Sub ResetErrorCOutInfo(ByVal errData As ClassErrorDataInfo)

        Dim MessageIdx As Integer = 0

        Dim k As Integer = 0
        Dim j As Integer = 0

        Dim rowCnt As Integer = 0
        Dim rowPosition As Integer = 0

        Dim SetDataKind As Integer = 0
        Dim Unit As Integer = 0

        Dim RmMf As Integer = 0
        Dim RmMfNo As Integer = 0
        Dim Data As Integer = 0

        Dim ExpandedRmNo As Integer = 0
        Dim PositionIdx As Integer = 0

        MessageIdx = errData.MessageIdx

        SetDataKind = errData.SetDataKind
        Unit = errData.Unit

        RmMf = errData.RmMf - 1
        RmMfNo = errData.RmMfNo - 1
        Data = errData.Data - 1

        ExpandedRmNo = errData.ExpandedRmNo
        PositionIdx = errData.PositionIdx

        Select Case SetDataKind


            Case ModuleConst.ERR_IDX_GENERAL_ALL, ModuleConst.ERR_IDX_GENERAL_VE


                Select Case Unit
                    Case 0
                        m_SetData.General(PositionIdx).OutputTerminalNameIdx = ModuleConst.ZERO
                    Case Else
                        m_SetData.General.Ve(Unit - 1)(PositionIdx).OutputTerminalNameIdx = ModuleConst.ZERO
                End Select

            Case ModuleConst.ERR_IDX_EMERGENCY_ALL, ModuleConst.ERR_IDX_EMERGENCY_VE

                Select Case Unit
                    Case 0
                        m_SetData.Emergency(PositionIdx).OutputTerminalNameIdx = ModuleConst.ZERO
                    Case Else
                        m_SetData.Emergency.Ve(Unit - 1)(PositionIdx).OutputTerminalNameIdx = ModuleConst.ZERO
                End Select


            Case ModuleConst.ERR_IDX_OPE_SWITCH_VAMF_RM320
                Select Case Unit
                    Case 0
                        Select Case ExpandedRmNo
                            Case 0
                                Select Case PositionIdx
                                    Case 0, 1, 2, 3
                                        ' nop
                                    Case Else
                                        ' nop
                                End Select
                            Case Else
                                rowCnt = CInt(Math.Floor((PositionIdx - 4) / 20))
                                rowPosition = (PositionIdx - 4) Mod RM320_SW_MAX
                                m_SetData.Configuration.VaMf(RmMfNo).Rm320(rowCnt)(rowPosition).OutputTerminalIdx = ModuleConst.ZERO
                        End Select
                    Case Else
                        ' nop
                End Select


            Case ModuleConst.ERR_IDX_OPE_SWITCH_RM110
                ' nop
            Case ModuleConst.ERR_IDX_OPE_SWITCH_RM200

                Select Case Unit
                    Case 0
                        Select Case ExpandedRmNo
                            Case 0
                                Select Case PositionIdx
                                    Case 0, 1, 2, 3
                                        ' nop
                                    Case Else
                                        rowPosition = PositionIdx - 4
                                        m_SetData.Configuration(RmMfNo).RSw(rowPosition).OutputTerminalIdx = ModuleConst.ZERO
                                End Select
                            Case Else
                                rowCnt = CInt(Math.Floor((PositionIdx - RM200_SW_MAX) / 10))
                                rowPosition = (PositionIdx - RM200_SW_MAX) Mod 10
                                m_SetData.Configuration(RmMfNo).Rm210(rowCnt)(rowPosition).OutputTerminalIdx = ModuleConst.ZERO
                        End Select
                    Case Else
                        Select Case ExpandedRmNo
                            Case 0
                                Select Case PositionIdx
                                    Case 0, 1, 2, 3
                                        ' nop
                                    Case Else
                                        rowPosition = PositionIdx - 4
                                        m_SetData.Configuration.Ve(Unit - 1)(RmMfNo).RSw(rowPosition).OutputTerminalIdx = ModuleConst.ZERO
                                End Select
                            Case Else
                                rowCnt = CInt(Math.Floor((PositionIdx - RM200_SW_MAX) / 10))
                                rowPosition = (PositionIdx - RM200_SW_MAX) Mod 10
                                m_SetData.Configuration.Ve(Unit - 1)(RmMfNo).Rm210(rowCnt)(rowPosition).OutputTerminalIdx = ModuleConst.ZERO
                        End Select
                End Select
            Case Else
                ' nop
        End Select

    End Sub
    ''' <summary>
    ''' Clears FuncIdx only for RM320 expansion switches on Unit 0; every other kind, unit or base
    ''' position leaves the settings unchanged. The row and slot arithmetic matches
    ''' ResetErrorZoneInfo.
    ''' </summary>
    Public Sub ResetErrorSurvInfo(ByVal errData As ClassErrorDataInfo)

        Dim MessageIdx As Integer = 0

        Dim SetDataKind As Integer = 0
        Dim Unit As Integer = 0

        Dim RmMf As Integer = 0
        Dim RmMfNo As Integer = 0
        Dim Data As Integer = 0

        Dim ExpandedRmNo As Integer = 0
        Dim PositionIdx As Integer = 0

        Dim k As Integer = 0
        Dim j As Integer = 0

        Dim rowCnt As Integer = 0
        Dim rowPosition As Integer = 0

        MessageIdx = errData.MessageIdx

        SetDataKind = errData.SetDataKind
        Unit = errData.Unit

        RmMf = errData.RmMf - 1
        RmMfNo = errData.RmMfNo - 1
        Data = errData.Data - 1

        ExpandedRmNo = errData.ExpandedRmNo
        PositionIdx = errData.PositionIdx

        Select Case SetDataKind
            Case ModuleConst.ERR_IDX_SURV_SWITCH_VAMF_RM320
                Select Case Unit
                    Case 0
                        Select Case ExpandedRmNo
                            Case 0
                                Select Case PositionIdx
                                    Case 0, 1, 2, 3
                                        ' nop 
                                    Case Else
                                        ' nop
                                End Select
                            Case Else
                                rowCnt = CInt(Math.Floor((PositionIdx - 4) / 20))
                                rowPosition = (PositionIdx - 4) Mod RM320_SW_MAX
                                m_SetData.Configuration.VaMf(RmMfNo).Rm320(rowCnt)(rowPosition).FuncIdx = ModuleConst.ZERO
                        End Select
                    Case Else
                        ' nop
                End Select
        End Select
    End Sub

    ''' <summary>
    ''' All user controls are hidden before the menu indexes change and the system control
    ''' refreshes, then shown again before the System button is highlighted.
    ''' </summary>
    Private Sub DispSystem()

        ' 非表示処理
        SetUserControlNonVisible()

        Display.SelectMainMenu = 0
        UpdateSelectMenu(0)

        mUserControlSystem1.UpdateDisplay()
        ' 表示処理
        SetUserControlVisible()

        SelectButtonMainMenu(FormMain.ButtonSystem)
        FormMain.ButtonSystem.Focus()

    End Sub
    ''' <summary>
    ''' Unlike the other screens, naming hides only the system control, leaves Display.SelectMenu
    ''' unchanged and sets SelectMainMenu to -1. vave 0 shows the Va panel with no Previous button;
    ''' any other unit shows the E panel with Previous. Next appears only when isNextUnit reports a
    ''' following unit. Focus goes to Next on the first unit and to Previous when no unit follows.
    ''' </summary>
    Private Sub DispNaming(ByVal vave As Integer)

        Display.SelectMainMenu = -1
        mUserControlSystem1.Visible = False

        ' FormRmBox is closed here directly because UpdateSelectMenu, which would otherwise close
        ' it, is not called on this path.
        If FormRmBox.Visible = True Then
            FormRmBox.Close()
        End If

        Display.DispVaVeIdx = vave

        mUserControlNaming1.UpdateDisplay(vave)

        Select Case vave
            Case 0
                mUserControlNaming1.ButtonPrevious.Visible = False
                If isNextUnit(vave) Then
                    mUserControlNaming1.ButtonNext.Visible = True
                    mUserControlNaming1.ButtonNext.Focus()
                Else
                    mUserControlNaming1.ButtonNext.Visible = False
                End If
                mUserControlNaming1.PanelVa.Visible = True
                mUserControlNaming1.PanelE.Visible = False
            Case Else
                mUserControlNaming1.ButtonPrevious.Visible = True
                If isNextUnit(vave) Then
                    mUserControlNaming1.ButtonNext.Visible = True
                Else
                    mUserControlNaming1.ButtonNext.Visible = False
                    mUserControlNaming1.ButtonPrevious.Focus()
                End If
                mUserControlNaming1.PanelVa.Visible = False
                mUserControlNaming1.PanelE.Visible = True

        End Select

        mUserControlNaming1.Visible = True

    End Sub
    ''' <summary>
    ''' The grid is created before the zone tool is initialized, and both controls are then made
    ''' visible explicitly.
    ''' </summary>
    Private Sub DispZone()

        ' 非表示処理
        SetUserControlNonVisible()


        Display.SelectMainMenu = 1
        UpdateSelectMenu(2)

        ' 表示処理
        SetUserControlVisible()

        ' デイグリッドの生成
        CreateDataGridView()

        mUserControlZoneTool1.InitZoneTool()

        mUserControlMatrix1.Visible = True
        mUserControlZoneTool1.Visible = True

        SelectButtonMainMenu(FormMain.ButtonZone)
        FormMain.ButtonZone.Focus()

    End Sub
    ''' <summary>
    ''' Page is set before SetDisplayUnit runs, and the emergency routine below keeps the same order
    ''' with the emergency page.
    ''' </summary>
    Private Sub DispOperationGen(ByVal vave As Integer)

        ' 非表示処理
        SetUserControlNonVisible()


        Display.SelectMainMenu = 2
        UpdateSelectMenu(3)

        mUserControlOperation1.Visible = False

        ' 表示処理
        SetUserControlVisible()

        Display.DispVaVeIdx = vave
        mUserControlOperation1.Page = UserControlOperation.enumPage.GeneralInput
        mUserControlOperation1.SetDisplayUnit(vave)

        If mUserControlOperation1.Visible = False Then
            mUserControlOperation1.Visible = True
        End If

        SelectButtonMainMenu(FormMain.ButtonOperation)
        FormMain.ButtonOperation.Focus()

    End Sub
    Private Sub DispOperationEmg(ByVal vave As Integer)

        ' 非表示処理
        SetUserControlNonVisible()

        Display.SelectMainMenu = 2
        UpdateSelectMenu(4)

        Display.DispVaVeIdx = vave
        mUserControlOperation1.Page = UserControlOperation.enumPage.EmergencyInput

        mUserControlOperation1.SetDisplayUnit(vave)
        mUserControlOperation1.Visible = True

        SelectButtonMainMenu(FormMain.ButtonOperation)
        FormMain.ButtonOperation.Focus()

    End Sub
    ''' <summary>
    ''' Returns the zero-based rank of the selected RM among those present for the unit and the
    ''' given rmmf, or ERROR_NOT_SELECT when none is found. A Hashtable keyed by RM id string is
    ''' built first, then ids up to the selection are counted.
    ''' </summary>
    Private Function GetDispRmMfIdx(ByVal vave As Integer, ByVal rmmf As Integer, ByVal rmNoIdx As Integer) As Integer
        Dim retVal As Integer = 0
        Dim i As Integer
        Dim rmList As Hashtable
        Dim ve As Integer
        Dim selEnabled As Boolean
        Dim dispIdx As Integer
        Dim rmNo As String
        Dim Idx As String

        rmList = New Hashtable()
        rmNo = ""
        Idx = ""
        selEnabled = False

        i = 0
        ve = 0
        dispIdx = 0

        ' For vave 0, both rows of VaRmKind (ve 0 and 1, four slots each) are scanned, and Idx is
        ' ve * 10 + slot, so ve 1 slot 2 gives 12. For a VE unit, the MaxRMPerVE slots of Ve(vave
        ' - 1) are scanned and Idx is the slot number. Hashtable.Add throws ArgumentException if
        ' the same id appears twice.
        Select Case vave
            Case 0
                For ve = 0 To 1
                    For dispIdx = 0 To 3
                        Select Case rmmf
                            Case ModuleConst.ACTION_INPUT
                                Select Case m_SetData.Configuration.VaRmKind(ve, dispIdx)
                                    Case ModuleConst.KIND_RM110, ModuleConst.KIND_RM210, ModuleConst.KIND_RM320, ModuleConst.KIND_RM330
                                        rmNo = m_SetData.Configuration.VaRmId(ve, dispIdx).ToString
                                        Idx = CStr(ve * 10 + dispIdx)
                                        rmList.Add(rmNo, Idx)
                                End Select
                            Case ModuleConst.ACTION_VAMF
                                Select Case m_SetData.Configuration.VaRmKind(ve, dispIdx)
                                    ' The empty Case lines list the kinds kept for ACTION_VAMF;
                                    ' Continue For skips any other kind and moves to the next
                                    ' slot.
                                    Case ModuleConst.KIND_RM111, ModuleConst.KIND_RM211, ModuleConst.KIND_RM321, ModuleConst.KIND_RM331
                                    Case ModuleConst.KIND_RM112, ModuleConst.KIND_RM212, ModuleConst.KIND_RM322, ModuleConst.KIND_RM332
                                    Case ModuleConst.KIND_RM113, ModuleConst.KIND_RM213, ModuleConst.KIND_RM323, ModuleConst.KIND_RM333
                                    Case ModuleConst.KIND_RM114, ModuleConst.KIND_RM214, ModuleConst.KIND_RM324, ModuleConst.KIND_RM334
                                    Case Else
                                        Continue For
                                End Select
                                rmNo = m_SetData.Configuration.VaRmId(ve, dispIdx).ToString
                                Idx = CStr(ve * 10 + dispIdx)
                                rmList.Add(rmNo, Idx)
                        End Select
                    Next dispIdx
                Next ve

            Case Else
                ve = vave - 1
                For dispIdx = 0 To ModuleConst.MaxRMPerVE - 1


                    Select Case rmmf
                        Case ModuleConst.ACTION_INPUT
                            Select Case m_SetData.Configuration.Ve(ve).RmKind(dispIdx)
                                Case ModuleConst.KIND_RM110, ModuleConst.KIND_RM210, ModuleConst.KIND_RM320, ModuleConst.KIND_RM330
                                    rmNo = m_SetData.Configuration.Ve(ve).RmId(dispIdx).ToString
                                    Idx = dispIdx.ToString
                                    rmList.Add(rmNo, Idx)
                            End Select
                        Case ModuleConst.ACTION_VAMF
                            Select Case m_SetData.Configuration.Ve(ve).RmKind(dispIdx)
                                Case ModuleConst.KIND_RM111, ModuleConst.KIND_RM211, ModuleConst.KIND_RM321, ModuleConst.KIND_RM331
                                Case ModuleConst.KIND_RM112, ModuleConst.KIND_RM212, ModuleConst.KIND_RM322, ModuleConst.KIND_RM332
                                Case ModuleConst.KIND_RM113, ModuleConst.KIND_RM213, ModuleConst.KIND_RM323, ModuleConst.KIND_RM333
                                Case ModuleConst.KIND_RM114, ModuleConst.KIND_RM214, ModuleConst.KIND_RM324, ModuleConst.KIND_RM334
                                Case Else
                                    Continue For
                            End Select
                            rmNo = m_SetData.Configuration.Ve(ve).RmId(dispIdx).ToString
                            Idx = dispIdx.ToString
                            rmList.Add(rmNo, Idx)
                    End Select
                Next dispIdx
        End Select

        ' Counts how many ids from 1 to rmNoIdx + 1 are present, which makes the result the rank
        ' of the selected id among the listed ones. Example: with ids 1, 3 and 4 listed and
        ' rmNoIdx 3, ids 1 to 4 are checked, three are found, and the function returns 2. An rmmf
        ' other than the two actions leaves the count at 0.
        Select Case rmmf
            Case ModuleConst.ACTION_INPUT

                retVal = 0
                For dispIdx = 0 To rmNoIdx
                    rmNo = (dispIdx + 1).ToString
                    selEnabled = False
                    If rmList.Contains(rmNo) = True Then
                        retVal = retVal + 1
                    End If
                Next

            Case ModuleConst.ACTION_VAMF

                retVal = 0
                For dispIdx = 0 To rmNoIdx
                    rmNo = (dispIdx + 1).ToString
                    selEnabled = False
                    If rmList.Contains(rmNo) = True Then
                        retVal = retVal + 1
                    End If
                Next

        End Select

        ' When no listed id is at or below the selection, the function returns ERROR_NOT_SELECT
        ' instead of -1.
        If retVal = ModuleConst.ZERO Then
            Return ModuleConst.ERROR_NOT_SELECT
        End If
        retVal = retVal - 1

        Return retVal

    End Function
    ''' <summary>
    ''' Opens the MF or RM switch page for one unit and scrolls it to the entry given by dataIdx,
    ''' recording unit, kind and selection in Display.
    ''' </summary>
    Private Sub DispOperationRm(ByVal vave As Integer, ByVal rmmf As Integer, _
                                ByVal rmNoIdx As Integer, ByVal dataIdx As Integer)


        Dim trow As Integer
        Dim tdisp As Integer
        Dim dispIdx As Integer = 0

        ' 非表示処理
        SetUserControlNonVisible()

        Display.SelectMainMenu = 2

        dispIdx = GetDispRmMfIdx(vave, rmmf, rmNoIdx)

        ' rmmf 0 records sub menu 6 and uses the rank directly. rmmf 1 records menu 5 and, when
        ' vave is 0, offsets the rank by VaMfNumber. A vave above 9 leaves DispRmMfIdx unchanged.
        Select Case rmmf

            Case 0
                UpdateSelectMenu(6)
                Display.DispRmMfIdx = dispIdx
            Case 1
                UpdateSelectMenu(5)
                Select Case vave
                    Case 0
                        Display.DispRmMfIdx = (m_SetData.Configuration.VaMfNumber + dispIdx)
                    Case 1 To 9
                        Display.DispRmMfIdx = dispIdx
                End Select
        End Select

        Display.DispVaVeIdx = vave
        Display.DispRmOrMf = rmmf
        Display.DispSelRmMfIdx = rmNoIdx

        If rmmf = 0 Then
            mUserControlOperation1.Page = UserControlOperation.enumPage.MFSwitch
            mUserControlOperation1.SetDisplayUnit(dispIdx)

            ' dataIdx is split into a display page and a row: the first four entries are page 0,
            ' and later entries fill pages of RM320_SW_MAX rows starting at page 1. SetDisplayUnit
            ' receives the rank from GetDispRmMfIdx, not DispRmMfIdx.
            If dataIdx < 4 Then
                tdisp = 0
                trow = dataIdx
            Else
                trow = (dataIdx - 4) Mod RM320_SW_MAX
                tdisp = 1 + Math.Truncate((dataIdx - 4) / RM320_SW_MAX)
            End If
            mUserControlOperation1.SetDisplayExt(tdisp, trow)
        Else
            mUserControlOperation1.Page = UserControlOperation.enumPage.RMSwitch
            mUserControlOperation1.SetDisplayUnit(dispIdx)

            ' On the RM page the base page holds RM200_SW_MAX entries and later pages hold ten
            ' each. For example, dataIdx RM200_SW_MAX + 25 gives tdisp 3 and trow 5.
            If dataIdx < RM200_SW_MAX Then
                tdisp = 0
                trow = dataIdx
            Else
                trow = (dataIdx - RM200_SW_MAX) Mod 10
                tdisp = 1 + Math.Truncate((dataIdx - RM200_SW_MAX) / 10)
            End If

            mUserControlOperation1.SetDisplayExt(tdisp, trow)
        End If

        mUserControlOperation1.Visible = True

        SelectButtonMainMenu(FormMain.ButtonOperation)
        FormMain.ButtonOperation.Focus()

    End Sub
    ''' <summary>
    ''' The general and emergency priority screens share mUserControlPriority1. They differ only in
    ''' the sub menu number (7 or 8) recorded before InitPriority runs.
    ''' </summary>
    Private Sub DispPriorityGen()

        ' 非表示処理
        SetUserControlNonVisible()

        Display.SelectMainMenu = 3
        UpdateSelectMenu(7)


        SetUserControlVisible()
        mUserControlPriority1.InitPriority()

        SelectButtonMainMenu(FormMain.ButtonPriority)
        FormMain.ButtonPriority.Focus()

    End Sub
    Private Sub DispPriorityEmg()

        ' 非表示処理
        SetUserControlNonVisible()

        Display.SelectMainMenu = 3
        UpdateSelectMenu(8)


        SetUserControlVisible()
        mUserControlPriority1.InitPriority()

        SelectButtonMainMenu(FormMain.ButtonPriority)
        FormMain.ButtonPriority.Focus()

    End Sub
End Module
