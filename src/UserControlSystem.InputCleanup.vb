Partial Class UserControlSystem

    '----------------------------------------------------------------------------
    'システムタイプ変更時：無効になったアンプカットの削除
    '----------------------------------------------------------------------------
    ''' <summary>
    ''' The amplifier-cut functions (level and pulse) are offered to the emergency inputs only
    ''' while SystemType is 0 (ClassCtrlInputItems.CreateFuncItems). With any other type the VA and
    ''' VE emergency inputs that hold one are returned to no function, as a function change on the
    ''' event screen leaves them.
    ''' </summary>
    Friend Sub RemoveInvalidAmplifierCut()
        Dim vm3000E_Idx As Integer = 0
        Dim inputIdx As Integer = 0

        If Me.m_SetData.Configuration.SystemType = 0 Then
            Exit Sub
        End If

        For inputIdx = 0 To 5
            If IsAmplifierCut(Me.m_SetData.Emergency(inputIdx)) Then
                ResetEmgInput(Me.m_SetData.Emergency(inputIdx))
            End If
        Next

        For vm3000E_Idx = 0 To 8
            For inputIdx = 0 To 5
                If IsAmplifierCut(Me.m_SetData.Emergency.Ve(vm3000E_Idx)(inputIdx)) Then
                    ResetEmgInput(Me.m_SetData.Emergency.Ve(vm3000E_Idx)(inputIdx))
                End If
            Next
        Next
    End Sub

    '----------------------------------------------------------------------------
    'エンドオブライン変更時：EOLを使うイベントコントロールの削除
    '----------------------------------------------------------------------------
    ''' <summary>
    ''' Runs before the new EOL mode is stored. The end-of-line function of the general inputs
    ''' (FuncNo.EOL) and of the emergency inputs (FuncNo.EmgEOL) is offered, and its Contents1
    ''' (the audio output kept in ZoneNameIdx) means something, only for the mode it was set
    ''' under, so every input on the VA and the VEs that holds it returns to no function.
    ''' </summary>
    Friend Sub RemoveEventEOL()
        Dim vm3000E_Idx As Integer = 0
        Dim inputIdx As Integer = 0

        For inputIdx = 0 To 7
            If Me.m_SetData.General(inputIdx).SoundSourceNameIdx = ClassCtrlInputItems.FuncNo.EOL Then
                ResetGenInput(Me.m_SetData.General(inputIdx))
            End If
        Next

        For vm3000E_Idx = 0 To 8
            For inputIdx = 0 To 7
                If Me.m_SetData.General.Ve(vm3000E_Idx)(inputIdx).SoundSourceNameIdx = ClassCtrlInputItems.FuncNo.EOL Then
                    ResetGenInput(Me.m_SetData.General.Ve(vm3000E_Idx)(inputIdx))
                End If
            Next
        Next

        For inputIdx = 0 To 5
            If Me.m_SetData.Emergency(inputIdx).SoundSourceNameIdx = ClassCtrlInputItems.FuncNo.EmgEOL Then
                ResetEmgInput(Me.m_SetData.Emergency(inputIdx))
            End If
        Next

        For vm3000E_Idx = 0 To 8
            For inputIdx = 0 To 5
                If Me.m_SetData.Emergency.Ve(vm3000E_Idx)(inputIdx).SoundSourceNameIdx = ClassCtrlInputItems.FuncNo.EmgEOL Then
                    ResetEmgInput(Me.m_SetData.Emergency.Ve(vm3000E_Idx)(inputIdx))
                End If
            Next
        Next
    End Sub

    Private Function IsAmplifierCut(ByVal input As ClassInputData) As Boolean
        Select Case input.SoundSourceNameIdx
            Case ClassCtrlInputItems.FuncNo.AmplifierCut_Level, ClassCtrlInputItems.FuncNo.AmplifierCut_Pulse
                Return True
        End Select
        Return False
    End Function

    ' 汎用入力を機能なしに戻す（イベント画面で機能を変えたときと同じ項目）
    Friend Shared Sub ResetGenInput(ByVal input As ClassInputData)
        input.SoundSourceNameIdx = 0
        input.ZoneNameIdx = 0
        input.OutputTerminalNameIdx = 0
    End Sub

    ' 非常入力を機能なしに戻す（モード・ブレーク機能も含む）
    Private Sub ResetEmgInput(ByVal input As ClassInputData)
        input.SoundSourceNameIdx = 0
        input.ZoneNameIdx = 0
        input.OutputTerminalNameIdx = 0
        input.ModeIdx = 0
        input.BreakFuncIdx = 0
    End Sub

End Class
