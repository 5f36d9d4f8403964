Partial Public Class UserControlPriority
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' The controls of one local input row (one per VE, InputCtrls(0 to 8)).
    ''' </summary>
    Private Class RowControls
        Public Row As Panel
        ''' <summary>"VE(n)"</summary>
        Public Unit As Label
        Public Name As Label
        Public Priority As ComboBox
        Public Att As Label
        Public ExtAtt As Label
        Public MstVol As Label

        Public Sub New(ByVal row As Panel, ByVal unit As Label, ByVal name As Label, ByVal priority As ComboBox, ByVal att As Label, ByVal extAtt As Label, ByVal mstVol As Label)
            Me.Row = row
            Me.Unit = unit
            Me.Name = name
            Me.Priority = priority
            Me.Att = att
            Me.ExtAtt = extAtt
            Me.MstVol = mstVol
        End Sub
    End Class

    ''' <summary>
    ''' メニューボタン表示更新 (menu 7 = General, menu 8 = Emergency)
    ''' </summary>
    Private Sub UpdateMenu()
        Select Case Display.SelectMenu
            Case 7
                ButtonPriorityMenuGen.BackgroundImage = m_ImageMenuOn
                ButtonPriorityMenuEmg.BackgroundImage = m_ImageMenuOff
            Case 8
                ButtonPriorityMenuGen.BackgroundImage = m_ImageMenuOff
                ButtonPriorityMenuEmg.BackgroundImage = m_ImageMenuOn
        End Select
    End Sub

    ''' <summary>
    ''' 一般優先度コンボボックス作成
    ''' Offers the TB_GenPriority rows whose column 0 is "1"; m_PriorityItemIdx(priority - 1) gives
    ''' the list position of a priority (-1 for a row that is not offered).
    ''' </summary>
    Private Sub CreateGenPriority()
        Dim nLoop As Integer
        Dim nRow As Integer
        Dim nItemCnt As Integer = 0

        ReDim m_PriorityItem(UBound(TB_GenPriority))
        ReDim m_PriorityItemVal(UBound(TB_GenPriority))
        ReDim m_PriorityItemIdx(UBound(TB_GenPriority))

        For nRow = LBound(TB_GenPriority) To UBound(TB_GenPriority)
            m_PriorityItem(nRow) = TB_GenPriority(nRow, 1)
            m_PriorityItemVal(nRow) = TB_GenPriority(nRow, 2)
            If TB_GenPriority(nRow, 0) = "1" Then
                m_PriorityItemIdx(nRow) = nItemCnt
                nItemCnt = nItemCnt + 1
            Else
                m_PriorityItemIdx(nRow) = -1
            End If
        Next

        For nLoop = LBound(cmbGenPriority) To UBound(cmbGenPriority)
            cmbGenPriority(nLoop).Items.Clear()
            For nRow = LBound(TB_GenPriority) To UBound(TB_GenPriority)
                If TB_GenPriority(nRow, 0) = "1" Then
                    cmbGenPriority(nLoop).Items.Add(New ClassItemDataList(TB_GenPriority(nRow, 1), CInt(TB_GenPriority(nRow, 2))))
                End If
            Next
        Next
    End Sub

    ''' <summary>
    ''' 一般音源の名称表示 (INPUT1-4, EV1-6, placed RM-200M 1-4, BGM1-2)
    ''' </summary>
    Private Sub SetGenName()
        Dim nLoop As Integer
        Dim nRmCnt As Integer = 0
        Dim nVpaVeSta As Integer = 0
        Dim nVpaVeEnd As Integer = 0
        Dim strRmName(7) As String

        For nLoop = 0 To 3
            lblGenGivenName(nLoop).Text = m_SetData.Naming(nLoop).Name
        Next

        For nLoop = 0 To 5
            lblGenGivenName(nLoop + 4).Text = TB_GenEvSoundSourceName(nLoop)
        Next

        ' GetGenAiRmName packs the names of the placed units from 0.
        GetGenAiRmName(strRmName)
        For nLoop = 0 To 3
            If GetVaRmKindPos(nLoop + 6, nVpaVeSta, nVpaVeEnd) Then
                lblGenGivenName(nLoop + 10).Text = strRmName(nRmCnt)
                nRmCnt = nRmCnt + 1
            Else
                lblGenGivenName(nLoop + 10).Text = ""
            End If
        Next

        For nLoop = 0 To 1
            lblGenGivenName(nLoop + 14).Text = m_SetData.Naming.VaAIBgm(nLoop).Name
        Next
    End Sub

    ''' <summary>
    ''' 非常音源の名称表示 (same skip and packing as the emergency rows in SetPriorityData)
    ''' </summary>
    Private Sub SetEmgName()
        Dim nLoop As Integer
        Dim nDispNum As Integer = 0
        Dim nVpaVeSta As Integer = 0
        Dim nVpaVeEnd As Integer = 0
        Dim strEmgName(UBound(TB_EmgSoundSourceName)) As String

        GetEmgPriName(strEmgName)

        For nLoop = LBound(TB_EmgSoundSourceName) To UBound(TB_EmgSoundSourceName)
            Select Case nLoop
                Case 0
                    If Not (GetVaRmKindPos(1, nVpaVeSta, nVpaVeEnd)) Then Continue For
                Case 3
                    If Not (GetVaRmKindPos(2, nVpaVeSta, nVpaVeEnd)) Then Continue For
                Case 1
                    If Not (GetVaRmKindPos(3, nVpaVeSta, nVpaVeEnd)) Then Continue For
                Case 4
                    If Not (GetVaRmKindPos(4, nVpaVeSta, nVpaVeEnd)) Then Continue For
            End Select
            lblEmgGivenName(nDispNum).Text = strEmgName(nLoop)
            nDispNum = nDispNum + 1
        Next
    End Sub

    ''' <summary>
    ''' 一般音源の内部ATT/外部ATT/マスターVOL表示
    ''' </summary>
    Private Sub SetGenPriorityInfo(ByVal priority As Integer, ByVal idx As Integer)
        Dim strIntAtt As String = ""
        Dim strExtAtt As String = ""
        Dim strMstVol As String = ""

        GetGenPriorityInfo(priority, strIntAtt, strExtAtt, strMstVol)

        lblGenIntAtt(idx).Text = strIntAtt
        lblGenExtAtt(idx).Text = strExtAtt
        lblGenMstVol(idx).Text = strMstVol
    End Sub

    ''' <summary>
    ''' INPUT1-4 with priority 7 (MIX) can no longer be a contact input's function (ClassCtrlInputItems
    ''' leaves them out), so the VA and VE contact inputs set to that input are cleared.
    ''' </summary>
    Private Sub SetGenCIPriMix7(ByVal idx As Integer)
        Dim nLoop As Integer
        Dim nVe As Integer

        If idx < 0 OrElse idx > 3 Then
            Exit Sub
        End If
        If m_SetData.General.Priority(idx) <> 7 Then
            Exit Sub
        End If

        ' FuncNo.Input1 to Input4 are 1 to 4
        For nLoop = 0 To m_SetData.General.MAX_GENERAL_INDEX - 1
            ClearCIInput(m_SetData.General.Input(nLoop), idx + 1)
            For nVe = 0 To VE_MAX - 1
                ClearCIInput(m_SetData.General.Ve(nVe)(nLoop), idx + 1)
            Next
        Next
    End Sub

    Private Sub ClearCIInput(ByVal data As ClassInputData, ByVal funcNo As Integer)
        If data.SoundSourceNameIdx = funcNo Then
            UserControlSystem.ResetGenInput(data)
        End If
    End Sub

    ''' <summary>
    ''' ローカル入力の内部ATT/外部ATT/マスターVOL表示 (the combo's Tag is the VE index)
    ''' </summary>
    Private Sub SetLocalInputPriorityInfo(ByVal row As RowControls)
        Dim strIntAtt As String = ""
        Dim strExtAtt As String = ""
        Dim strMstVol As String = ""

        GetGenPriorityInfo(m_SetData.General.Priority.LocalInputPriority(CInt(row.Priority.Tag)), strIntAtt, strExtAtt, strMstVol)

        row.Att.Text = strIntAtt
        row.ExtAtt.Text = strExtAtt
        row.MstVol.Text = strMstVol
    End Sub

    ''' <summary>
    ''' Local input priority changed (also raised when SetLocalInputPriorityData sets SelectedIndex).
    ''' </summary>
    Private Sub ComboBoxLocalInputPriority1_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles ComboBoxLocalInputPriority1.SelectedIndexChanged, ComboBoxLocalInputPriority2.SelectedIndexChanged, ComboBoxLocalInputPriority3.SelectedIndexChanged, ComboBoxLocalInputPriority4.SelectedIndexChanged, ComboBoxLocalInputPriority5.SelectedIndexChanged, ComboBoxLocalInputPriority6.SelectedIndexChanged, ComboBoxLocalInputPriority7.SelectedIndexChanged, ComboBoxLocalInputPriority8.SelectedIndexChanged, ComboBoxLocalInputPriority9.SelectedIndexChanged
        If (m_SetData Is Nothing) Then
            Exit Sub
        End If
        Dim senderComboBox As ComboBox = DirectCast(sender, ComboBox)
        ' ComboBoxLocalInputPriorityN is InputCtrls(N - 1); its Tag holds N - 1.
        Dim nIndex As Integer = CInt(senderComboBox.Tag)
        If (senderComboBox.SelectedIndex < 0) Then
            Exit Sub
        End If

        Dim ItemData As ClassItemDataList = DirectCast(senderComboBox.SelectedItem, ClassItemDataList)
        m_SetData.General.Priority.LocalInputPriority(nIndex) = ItemData.ItemData

        SetLocalInputPriorityInfo(InputCtrls(nIndex))
    End Sub

End Class
