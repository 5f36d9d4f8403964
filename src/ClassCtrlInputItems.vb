' Builds the choice lists for configuring control inputs: which function each input can take and,
' for that function, which zone, output, sound or mode values are offered, plus rules for which
' values count as unavailable. CreateItems must be called first. It stores the settings data,
' function family and unit number, then fills the lookup lists from fixed templates filtered by
' the settings. The query methods look up a function number's FuncItem, whose Cont1, Cont2, Cont3
' and Mode fields pick which prepared list is returned. CheckRepeatingEOL writes back into the
' shared settings to clear a conflicting EOL assignment.
Imports VM3000.ModuleCommon

Public Class ClassCtrlInputItems
    ''' <summary>
    ''' Selects both the function template and the settings branch (General or Emergency, VA or
    ''' per-unit E) used throughout; _MAX has no template or list of its own.
    ''' </summary>
    Public Enum FunctionType
        GeneralVA
        GeneralE
        EmergencyVA
        EmergencyE
        RM300MF
        RM320F
        RM200M
        RM210
        _MAX
    End Enum
    ''' <summary>
    ''' Function numbers overlap across families: 1 is Input1, EvacuationEV_Pulse and ZoneSelection,
    ''' and 2 is Input2, AlertEV_Pulse, FailureReceipt and EVStart, so a number only has meaning
    ''' together with the FunctionType set in CreateItems. In this first group the values run 0 to
    ''' 15, so EOL is 11.
    ''' </summary>
    Public Enum FuncNo
        None
        Input1
        Input2
        Input3
        Input4
        EV1
        EV2
        EV3
        EV4
        EV5
        EV6
        EOL
        Power
        FailureACK
        FailureReset
        FailureInput

        ''' <summary>
        ''' Emergency numbering restarts at 1, so EmgEOL comes to 5 and EmgSilence to 9.
        ''' </summary>
        EvacuationEV_Pulse = 1
        AlertEV_Pulse
        EmgReset
        AmplifierCut_Level
        EmgEOL
        EvacuationEV_Level
        AlertEV_Level
        AmplifierCut_Pulse
        EmgSilence

        ''' <summary>
        ''' Remote numbering restarts at 1, from ZoneSelection at 1 through MFFailureReset at 4.
        ''' </summary>
        ZoneSelection = 1
        FailureReceipt
        AllCall
        MFFailureReset

        ''' <summary>
        ''' EVStart restarts at 2, the number it holds in the RM200M and RM210 templates after
        ''' ZoneSelection at 1.
        ''' </summary>
        EVStart = 2
    End Enum

    ''' <summary>
    ''' Each value is also the index into m_Contents1List, because CreateCont1Items adds one list
    ''' per value in exactly this order (Nothing for None); reordering the enum without reordering
    ''' those Add calls would return the wrong list.
    ''' </summary>
    Public Enum Contents1Type
        None
        Zone
        ZoneStop
        EV
        AudOut
        Surve
        SurveEx
        _MAX
    End Enum
    ''' <summary>
    ''' Like Contents1Type, each value is the index into m_Contents2List as filled by
    ''' CreateCont2Items.
    ''' </summary>
    Public Enum Contents2Type
        None
        CtrlOut
        EmgCtrlOut
        _MAX
    End Enum
    ''' <summary>
    ''' Index into m_Contents3List; Emg selects the two-entry list built in CreateCont3Items.
    ''' </summary>
    Public Enum Contents3Type
        None
        Emg
        _MAX
    End Enum
    ''' <summary>
    ''' Index into m_ModeList; CtrlMode selects the two-entry list built in CreateModeItems.
    ''' </summary>
    Public Enum ModeType
        None
        CtrlMode
        _MAX
    End Enum
    ''' <summary>
    ''' Entry number of the extra choice inserted into the ZoneStop, SurveEx and EmgCtrlOut lists;
    ''' it lies above every regular number those lists use (zones 1 to 90, groups 1 to 64, outputs
    ''' up to 10), and IsDisableItemCont1 and IsDisableItemCont2 treat it as always available.
    ''' </summary>
    Public Const RM_ExternalFailure As Integer = &HFF

    ''' <summary>
    ''' One selectable entry: No is the value stored in the settings and Name is the text shown;
    ''' ToString returns Name so the entry reads as its name wherever it is turned into text.
    ''' </summary>
    Public Class InputItem
        Public No As Integer
        Public Name As String
        Public Sub New(ByVal _no As Integer, ByVal _name As String)
            No = _no
            Name = _name
        End Sub
        Public Overrides Function ToString() As String
            Return Name
        End Function
    End Class
    ''' <summary>
    ''' Describes one function: No is its FuncNo value, and each of Cont1, Cont2, Cont3 and Mode
    ''' names which prepared list the query methods return for it.
    ''' </summary>
    Public Class FuncItem
        Public No As Integer
        Public Cont1 As Contents1Type
        Public Cont2 As Contents2Type
        Public Cont3 As Contents3Type
        Public Mode As ModeType
        ''' <summary>
        ''' Shorthand for functions that need no Cont3 or Mode choice; both are set to None, which
        ''' maps to a Nothing list.
        ''' </summary>
        Public Sub New(ByVal _no As Integer, ByVal _cont1 As Contents1Type, _
                       ByVal _cont2 As Contents2Type)
            Me.New(_no, _cont1, _cont2, Contents3Type.None, ModeType.None)
        End Sub
        Public Sub New(ByVal _no As Integer, ByVal _cont1 As Contents1Type, _
                       ByVal _cont2 As Contents2Type, ByVal _cont3 As Contents3Type, _
                       ByVal _mode As ModeType)
            No = _no
            Cont1 = _cont1
            Cont2 = _cont2
            Cont3 = _cont3
            Mode = _mode
        End Sub
        ''' <summary>
        ''' Copies all five fields so CreateFuncItems can change Cont1 on the copy without altering
        ''' the shared template.
        ''' </summary>
        Public Function Clone() As Object
            Return New FuncItem(No, Cont1, Cont2, Cont3, Mode)
        End Function
    End Class

    ''' <summary>
    ''' Fixed templates built once in New; CreateFuncItems filters them or copies entries per
    ''' FunctionType and never edits them in place.
    ''' </summary>
    Private SrcFuncItemsVAE As FuncItem()
    Private SrcFuncItemsEmgVAE As FuncItem()
    Private SrcFuncItemsRM320F As FuncItem()
    Private SrcFuncItemsRM200M As FuncItem()
    Private SrcFuncItemsRM210 As FuncItem()
    ''' <summary>
    ''' A 4 by 2 table filled in New with 0 and 1 values; it is public and not read by this class.
    ''' </summary>
    Public RM300MF_MngSw As Integer(,)
    Sub New()
        ' General template: the array index equals No, with 1 to 10 for Input1 to Input4 and EV1
        ' to EV6, 11 for EOL and 12 to 15 for the remaining functions. Only the numbered functions
        ' 1 to 10 offer zone and control output choices; EOL offers an audio output choice.
        SrcFuncItemsVAE = New FuncItem() {
            New FuncItem(FuncNo.None, Contents1Type.None, Contents2Type.None),
            New FuncItem(1, Contents1Type.Zone, Contents2Type.CtrlOut),
            New FuncItem(2, Contents1Type.Zone, Contents2Type.CtrlOut),
            New FuncItem(3, Contents1Type.Zone, Contents2Type.CtrlOut),
            New FuncItem(4, Contents1Type.Zone, Contents2Type.CtrlOut),
            New FuncItem(5, Contents1Type.Zone, Contents2Type.CtrlOut),
            New FuncItem(6, Contents1Type.Zone, Contents2Type.CtrlOut),
            New FuncItem(7, Contents1Type.Zone, Contents2Type.CtrlOut),
            New FuncItem(8, Contents1Type.Zone, Contents2Type.CtrlOut),
            New FuncItem(9, Contents1Type.Zone, Contents2Type.CtrlOut),
            New FuncItem(10, Contents1Type.Zone, Contents2Type.CtrlOut),
            New FuncItem(FuncNo.EOL, Contents1Type.AudOut, Contents2Type.None),
            New FuncItem(12, Contents1Type.None, Contents2Type.None),
            New FuncItem(13, Contents1Type.None, Contents2Type.None),
            New FuncItem(14, Contents1Type.None, Contents2Type.None),
            New FuncItem(15, Contents1Type.None, Contents2Type.None)
    }
        ' Emergency template; entries appear in display order rather than numeric order, and the
        ' trailing comments give each entry's numeric No. Lookups go by No, so this order only
        ' affects the order of m_FuncItems.
        SrcFuncItemsEmgVAE = New FuncItem() {
            New FuncItem(FuncNo.None, Contents1Type.None, Contents2Type.None),
            New FuncItem(FuncNo.EvacuationEV_Pulse, Contents1Type.ZoneStop, Contents2Type.EmgCtrlOut),     '1
            New FuncItem(FuncNo.EvacuationEV_Level, _
                         Contents1Type.Zone, Contents2Type.EmgCtrlOut, Contents3Type.Emg, ModeType.CtrlMode),  '6
            New FuncItem(FuncNo.AlertEV_Pulse, Contents1Type.ZoneStop, Contents2Type.EmgCtrlOut),           '2
            New FuncItem(FuncNo.AlertEV_Level, _
                         Contents1Type.Zone, Contents2Type.EmgCtrlOut, Contents3Type.Emg, ModeType.CtrlMode),  '7
            New FuncItem(FuncNo.EmgSilence, Contents1Type.None, Contents2Type.None, Contents3Type.None, ModeType.CtrlMode), '9
            New FuncItem(FuncNo.EmgReset, Contents1Type.None, Contents2Type.None, Contents3Type.None, ModeType.None), '3
            New FuncItem(FuncNo.AmplifierCut_Pulse, Contents1Type.None, Contents2Type.None, Contents3Type.None, ModeType.None), '8
            New FuncItem(FuncNo.AmplifierCut_Level, Contents1Type.None, Contents2Type.None, Contents3Type.None, ModeType.CtrlMode), '4
            New FuncItem(FuncNo.EmgEOL, Contents1Type.AudOut, Contents2Type.None)       '5
        }
        ' RM320F offers zone selection with emergency control outputs and fault receipt with the
        ' extended surveillance list; all-call and fault reset take no further choices.
        SrcFuncItemsRM320F = New FuncItem() {
            New FuncItem(FuncNo.None, Contents1Type.None, Contents2Type.None),
            New FuncItem(FuncNo.ZoneSelection, Contents1Type.Zone, Contents2Type.EmgCtrlOut),
            New FuncItem(FuncNo.FailureReceipt, Contents1Type.SurveEx, Contents2Type.None),
            New FuncItem(FuncNo.AllCall, Contents1Type.None, Contents2Type.None),
            New FuncItem(FuncNo.MFFailureReset, Contents1Type.None, Contents2Type.None)
        }
        ' RM200M and RM210 share the same entries: zone selection with control outputs, and EV
        ' start choosing one of six entries from the Contents1Type.EV list.
        SrcFuncItemsRM200M = New FuncItem() {
            New FuncItem(FuncNo.None, Contents1Type.None, Contents2Type.None),
            New FuncItem(FuncNo.ZoneSelection, Contents1Type.Zone, Contents2Type.CtrlOut),
            New FuncItem(FuncNo.EVStart, Contents1Type.EV, Contents2Type.None)
        }
        SrcFuncItemsRM210 = New FuncItem() {
            New FuncItem(FuncNo.None, Contents1Type.None, Contents2Type.None),
            New FuncItem(FuncNo.ZoneSelection, Contents1Type.Zone, Contents2Type.CtrlOut),
            New FuncItem(FuncNo.EVStart, Contents1Type.EV, Contents2Type.None)
        }
        ' Array bounds are inclusive, so this is 4 rows by 2 columns; row 0 holds 0,1 and rows 1
        ' to 3 hold 1,0.
        RM300MF_MngSw = New Integer(3, 1) {}
        RM300MF_MngSw(0, 0) = 0
        RM300MF_MngSw(0, 1) = 1
        RM300MF_MngSw(1, 0) = 1
        RM300MF_MngSw(1, 1) = 0
        RM300MF_MngSw(2, 0) = 1
        RM300MF_MngSw(2, 1) = 0
        RM300MF_MngSw(3, 0) = 1
        RM300MF_MngSw(3, 1) = 0
        ' The lists must exist before CreateItems runs, since each Create routine calls Clear on
        ' them before refilling.
        m_Contents1List = New ArrayList
        m_Contents2List = New ArrayList
        m_Contents3List = New ArrayList
        m_ModeList = New ArrayList
        m_Contents1NoList = New ArrayList
        m_Contents2NoList = New ArrayList
    End Sub
       


    ' --------------------------------------------------------------------
    ' メンバー変数

    Private m_Contents1List As ArrayList
    ''' <summary>
    ''' These ArrayLists, like m_Contents1List above, hold one InputItem array (or Nothing) per
    ''' value of the matching Contents or Mode enum, indexed by that value, and are rebuilt on every
    ''' CreateItems call.
    ''' </summary>
    Private m_Contents2List As ArrayList
    Private m_Contents3List As ArrayList
    Private m_ModeList As ArrayList
    ''' <summary>
    ''' Functions available for the current FunctionType after filtering; m_FuncItems holds one
    ''' InputItem per entry in the same order and with the same No.
    ''' </summary>
    Private m_FunctionList As FuncItem()
    Private m_FuncItems As InputItem()
    Private m_SetData As ClassSetData
    Private m_Type As FunctionType
    Private m_UnitNo As Integer
    Private m_Contents1NoList As ArrayList
    Private m_Contents2NoList As ArrayList
    ''' <summary>
    ''' Stores the inputs before building, because every Create routine reads m_SetData, m_Type or
    ''' m_UnitNo. The content lists do not depend on the function list, so only the field
    ''' assignments must come first. Calling again rebuilds everything for new settings or another
    ''' unit; unitno is read only in the GeneralE and EmergencyE paths.
    ''' </summary>
    Public Sub CreateItems(ByVal data As ClassSetData, ByVal type As FunctionType, _
Optional ByVal unitno As Integer = 0)
        m_SetData = data
        m_Type = type
        m_UnitNo = unitno

        CreateCont1Items()
        CreateCont2Items()
        CreateCont3Items()
        CreateModeItems()
        CreateFuncItems()
    End Sub
#Region "Cont1,2,3,Mode"
    ''' <summary>
    ''' Returns Nothing when the type has no template, as with RM300MF.
    ''' </summary>
    Public Function FuncItems() As InputItem()
        Return m_FuncItems
    End Function
    ''' <summary>
    ''' An unknown func falls back to None, index 0, which holds Nothing, so callers must allow a
    ''' Nothing result; the ArrayList item is converted to InputItem() on return.
    ''' </summary>
    Public Function Cont1Items(ByVal func As Integer) As InputItem()
        Dim cont1 As Contents1Type = Contents1Type.None
        Dim item As FuncItem = GetFuncItem(func)
        If item IsNot Nothing Then
            cont1 = item.Cont1
        End If

        Return m_Contents1List.Item(cont1)
    End Function

    ''' <summary>
    ''' Same pattern as Cont1Items over m_Contents2List: unknown functions and Contents2Type.None
    ''' both give Nothing.
    ''' </summary>
    Public Function Cont2Items(ByVal func As Integer) As InputItem()
        Dim cont2 As Contents2Type = Contents2Type.None
        Dim item As FuncItem = GetFuncItem(func)
        If item IsNot Nothing Then
            cont2 = item.Cont2
        End If
        Return m_Contents2List.Item(cont2)
    End Function
    ''' <summary>
    ''' Gives the Silence/Reset list only for functions whose Cont3 is Emg, which in the templates
    ''' are EvacuationEV_Level and AlertEV_Level; otherwise Nothing.
    ''' </summary>
    Public Function Cont3Items(ByVal func As Integer) As InputItem()
        Dim cont3 As Contents3Type = Contents3Type.None
        Dim item As FuncItem = GetFuncItem(func)
        If item IsNot Nothing Then
            cont3 = item.Cont3
        End If
        Return m_Contents3List.Item(cont3)
    End Function

    ''' <summary>
    ''' Gives the normally-open/normally-closed list only for functions whose Mode is CtrlMode (the
    ''' two level EVs, EmgSilence and AmplifierCut_Level); otherwise Nothing.
    ''' </summary>
    Public Function ModeItems(ByVal func As Integer) As InputItem()
        Dim item As FuncItem
        Dim mode As ModeType = ModeType.None
        item = GetFuncItem(func)
        If item IsNot Nothing Then
            mode = item.Mode
        End If

        Return m_ModeList.Item(mode)
    End Function
    ''' <summary>
    ''' Returns an empty string when the items are not built or the number is not in the current
    ''' list.
    ''' </summary>
    Public Function GetFuncName(ByVal func As Integer) As String
        GetFuncName = ""
        If m_FuncItems Is Nothing Then Exit Function
        ' IndexOfFuncItems gives 0 for a number it does not find, so the entry's No is compared.
        Dim index As Integer = IndexOfFuncItems(func)
        If m_FuncItems(index).No = func Then GetFuncName = m_FuncItems(index).Name
    End Function
    ''' <summary>
    ''' The position is found within the list chosen by func and then read from that same list; -1
    ''' (no list, or number absent) leaves the empty string. The other Get...Name routines below
    ''' follow this pattern.
    ''' </summary>
    Public Function GetCont1Name(ByVal func As Integer, ByVal cont1 As Integer) As String
        GetCont1Name = ""
        Dim items As InputItem() = Cont1Items(func)
        Dim index As Integer = IndexOfCont1Items(func, cont1)
        If index <> -1 Then GetCont1Name = items(index).Name
    End Function
    Public Function GetCont2Name(ByVal func As Integer, ByVal cont2 As Integer) As String
        GetCont2Name = ""
        Dim items As InputItem() = Cont2Items(func)
        Dim index As Integer = IndexOfCont2Items(func, cont2)
        If index <> -1 Then GetCont2Name = items(index).Name
    End Function
    Public Function GetCont3Name(ByVal func As Integer, ByVal cont3 As Integer) As String
        GetCont3Name = ""
        Dim items As InputItem() = Cont3Items(func)
        Dim index As Integer = IndexOfCont3Items(func, cont3)
        If index <> -1 Then GetCont3Name = items(index).Name
    End Function
    Public Function GetModeName(ByVal func As Integer, ByVal mode As Integer) As String
        GetModeName = ""
        Dim items As InputItem() = ModeItems(func)
        Dim index As Integer = IndexOfModeItems(func, mode)
        If index <> -1 Then GetModeName = items(index).Name
    End Function
    ''' <summary>
    ''' Linear search by No returning the position; because a miss also yields position 0, callers
    ''' must check the No at the returned position, as GetFuncName does. It expects m_FuncItems to
    ''' have been built.
    ''' </summary>
    Public Function IndexOfFuncItems(ByVal num As Integer) As Integer
        Dim i As Integer
        For i = 0 To UBound(m_FuncItems)
            If m_FuncItems(i).No = num Then Return i
        Next
        Return Nothing
    End Function
    ''' <summary>
    ''' Returns the position of entry number num within the list selected by func's Cont1, which
    ''' differs from num where entries were inserted: in the ZoneStop list zone 1 is at position 2
    ''' because RM_ExternalFailure sits at position 1. Returns -1 when the list is Nothing or num is
    ''' absent.
    ''' </summary>
    Public Function IndexOfCont1Items(ByVal func As Integer, ByVal num As Integer) As Integer
        Dim items As InputItem() = Cont1Items(func)
        Dim i As Integer
        If items IsNot Nothing Then
            For i = 0 To UBound(items)
                If items(i).No = num Then Return i
            Next
        End If
        Return -1
    End Function
    ''' <summary>
    ''' Positions and numbers differ in the EmgCtrlOut list: for num 1, the VA entry, this returns
    ''' 2, because 0 and RM_ExternalFailure come first.
    ''' </summary>
    Public Function IndexOfCont2Items(ByVal func As Integer, ByVal num As Integer) As Integer
        Dim items As InputItem() = Cont2Items(func)
        Dim i As Integer
        If items IsNot Nothing Then
            For i = 0 To UBound(items)
                If items(i).No = num Then Return i
            Next
        End If
        Return -1
    End Function
    ''' <summary>
    ''' Returns -1 for functions without the Emg list; for those with it, num 0 or 1 maps to the
    ''' same position.
    ''' </summary>
    Public Function IndexOfCont3Items(ByVal func As Integer, ByVal num As Integer) As Integer
        Dim items As InputItem() = Cont3Items(func)
        Dim i As Integer
        If items IsNot Nothing Then
            For i = 0 To UBound(items)
                If items(i).No = num Then Return i
            Next
        End If
        Return -1
    End Function
    ''' <summary>
    ''' Returns -1 for functions without CtrlMode; otherwise num 0 or 1 maps to the same position.
    ''' </summary>
    Public Function IndexOfModeItems(ByVal func As Integer, ByVal num As Integer) As Integer
        Dim items As InputItem() = ModeItems(func)
        Dim i As Integer
        If items IsNot Nothing Then
            For i = 0 To UBound(items)
                If items(i).No = num Then Return i
            Next
        End If
        Return -1
    End Function
    ''' <summary>
    ''' Linear search of the filtered list; returns the first match by No, or Nothing when the list
    ''' is not built or the function was filtered out, such as an input whose priority is 7.
    ''' </summary>
    Public Function GetFuncItem(ByVal num As Integer) As FuncItem
        If m_FunctionList Is Nothing Then Return Nothing
        Dim i As Integer
        For i = 0 To UBound(m_FunctionList)
            If m_FunctionList(i).No = num Then Return m_FunctionList(i)
        Next
        Return Nothing
    End Function
    ''' <summary>
    ''' Returns True when entry number cont1 should be treated as unavailable for function func; no
    ''' is the caller's own slot index and is skipped when looking for clashes. An unknown func
    ''' makes every entry unavailable, while Cont1 types without a case here (None, EV) leave every
    ''' entry available.
    ''' </summary>
    Public Function IsDisableItemCont1(ByVal func As Integer, ByVal cont1 As Integer, ByVal no As Integer) As Boolean
        Dim item As FuncItem = GetFuncItem(func)
        If item Is Nothing Then Return True
        Select Case item.Cont1
            Case Contents1Type.Zone, Contents1Type.ZoneStop
                ' Entry numbers are 1-based and IsValidZone takes a zero-based index, hence cont1
                ' - 1; 0 and RM_ExternalFailure are always allowed. Example: cont1 = 5 checks
                ' IsValidZone(4).
                If cont1 = 0 Or cont1 = RM_ExternalFailure Then Return False
                If IsValidZone(cont1 - 1) Then Return False
                Return True
            Case Contents1Type.AudOut
                ' Audio outputs are only restricted when CmnEOL is 1; then an output already used
                ' by another slot whose source is 11 (the value of FuncNo.EOL) or, in the
                ' Emergency branches, 5 (FuncNo.EmgEOL) is unavailable. Example: slot 3 has source
                ' 11 and zone 2; for no = 0 entry 2 returns True, for no = 3 slot 3 is skipped.
                ' General checks 8 slots and Emergency 6; the E branches read the unit chosen by
                ' m_UnitNo.
                If m_SetData.Configuration.CmnEOL <> 1 Or cont1 = 0 Then Return False
                Select Case m_Type
                    Case FunctionType.GeneralVA
                        For i As Integer = 0 To 7
                            If i <> no And m_SetData.General(i).SoundSourceNameIdx = 11 And m_SetData.General(i).ZoneNameIdx = cont1 Then
                                Return True
                            End If
                        Next
                    Case FunctionType.GeneralE
                        For i As Integer = 0 To 7
                            If i <> no And m_SetData.General.Ve(m_UnitNo)(i).SoundSourceNameIdx = 11 And m_SetData.General.Ve(m_UnitNo)(i).ZoneNameIdx = cont1 Then
                                Return True
                            End If
                        Next
                    Case FunctionType.EmergencyVA
                        For i As Integer = 0 To 5
                            If i <> no And m_SetData.Emergency(i).SoundSourceNameIdx = 5 And m_SetData.Emergency(i).ZoneNameIdx = cont1 Then
                                Return True
                            End If
                        Next
                    Case FunctionType.EmergencyE
                        For i As Integer = 0 To 5
                            If i <> no And m_SetData.Emergency.Ve(m_UnitNo)(i).SoundSourceNameIdx = 5 And m_SetData.Emergency.Ve(m_UnitNo)(i).ZoneNameIdx = cont1 Then
                                Return True
                            End If
                        Next
                End Select
            ' Same 1-based to zero-based shift as for zones, checked against IsValidSurv.
            Case Contents1Type.Surve
                If cont1 = 0 Then Return False
                If IsValidSurv(cont1 - 1) Then Return False
                Return True
            ' As Surve, but the inserted RM_ExternalFailure entry is also always allowed.
            Case Contents1Type.SurveEx
                If cont1 = 0 Then Return False
                If cont1 = RM_ExternalFailure Then Return False
                If IsValidSurv(cont1 - 1) Then Return False
                Return True
        End Select
        ' Reached for AudOut when no clash was found or the FunctionType has no branch, and for
        ' Cont1 types without a rule.
        Return False
    End Function
    ''' <summary>
    ''' Limits output entries to what the configured number of E units can address; unknown
    ''' functions make every entry unavailable, and 0 is never above the limit.
    ''' </summary>
    Public Function IsDisableItemCont2(ByVal func As Integer, ByVal cont2 As Integer) As Boolean
        Dim item As FuncItem = GetFuncItem(func)
        If item Is Nothing Then Return True
        Dim maxno As Integer
        Select Case item.Cont2
            Case Contents2Type.CtrlOut
                ' Eight outputs per unit, counting VA as the first: with CmnVeNumber = 2 the limit
                ' is 24, so VA (1 to 8) and the first two E units (9 to 24) stay available and 25
                ' onward are unavailable.
                maxno = (m_SetData.Configuration.CmnVeNumber + 1) * 8
                If cont2 > maxno Then Return True
            Case Contents2Type.EmgCtrlOut
                ' One entry per unit: with CmnVeNumber = 2 the limit is 3, allowing VA (1) and
                ' units 1 and 2 (numbers 2 and 3); RM_ExternalFailure stays allowed although it
                ' exceeds the limit.
                maxno = m_SetData.Configuration.CmnVeNumber + 1
                If cont2 > maxno And cont2 <> RM_ExternalFailure Then Return True
        End Select
        Return False
    End Function

#End Region

#Region "Create functions"

    ''' <summary>
    ''' Builds m_FunctionList from the template for m_Type, then derives m_FuncItems with display
    ''' names from it. m_FunctionList is cleared first, so a type with no branch leaves both lists
    ''' Nothing.
    ''' </summary>
    Private Sub CreateFuncItems()
        Dim i As Integer
        Dim Src As ArrayList = Nothing
        Dim newfuncitem As FuncItem
        m_FunctionList = Nothing
        Select Case m_Type
            Case FunctionType.GeneralVA
                Src = New ArrayList()
                For i = 0 To UBound(SrcFuncItemsVAE)
                    Select Case SrcFuncItemsVAE(i).No
                        ' The EOL function is kept as-is when CmnEOL is 1, kept as a copy without
                        ' an audio output choice when it is 2 or 3, and dropped for any other
                        ' value. The copy is needed because the template entry is shared across
                        ' calls.
                        Case FuncNo.EOL
                            Select Case m_SetData.Configuration.CmnEOL
                                Case 1
                                    Src.Add(SrcFuncItemsVAE(i))
                                Case 2, 3
                                    newfuncitem = SrcFuncItemsVAE(i).Clone
                                    newfuncitem.Cont1 = Contents1Type.None
                                    Src.Add(newfuncitem)
                            End Select
                        ' Input n is left out when General.Priority(n - 1) equals 7; Continue For
                        ' skips the Add so the function never appears in the list.
                        Case FuncNo.Input1, FuncNo.Input2, FuncNo.Input3, FuncNo.Input4
                            Dim ind As Integer = SrcFuncItemsVAE(i).No - 1
                            If m_SetData.General.Priority(ind) = 7 Then Continue For
                            Src.Add(SrcFuncItemsVAE(i))
                        Case Else
                            Src.Add(SrcFuncItemsVAE(i))
                    End Select
                Next
            Case FunctionType.GeneralE
                ' Each pass builds the same list from the same settings and the one from the final
                ' pass is kept; with CmnVeNumber 0 or less the body never runs, Src stays Nothing
                ' and no functions are available.
                For j As Integer = 0 To m_SetData.Configuration.CmnVeNumber - 1
                    Src = New ArrayList()
                    For i = 0 To UBound(SrcFuncItemsVAE)
                        Select Case SrcFuncItemsVAE(i).No
                            Case FuncNo.EOL
                                ' Unlike the VA branch, only CmnEOL 2 keeps a copy without an
                                ' audio output choice; with 3 the EOL function is dropped.
                                Select Case m_SetData.Configuration.CmnEOL
                                    Case 1
                                        Src.Add(SrcFuncItemsVAE(i))
                                    Case 2
                                        newfuncitem = SrcFuncItemsVAE(i).Clone
                                        newfuncitem.Cont1 = Contents1Type.None
                                        Src.Add(newfuncitem)
                                End Select
                            Case FuncNo.Input1, FuncNo.Input2, FuncNo.Input3, FuncNo.Input4
                                Dim ind As Integer = SrcFuncItemsVAE(i).No - 1
                                If m_SetData.General.Priority(ind) = 7 Then Continue For
                                Src.Add(SrcFuncItemsVAE(i))
                            Case Else
                                Src.Add(SrcFuncItemsVAE(i))
                        End Select
                    Next
                Next
            Case FunctionType.EmergencyVA
                Src = New ArrayList()
                For i = 0 To UBound(SrcFuncItemsEmgVAE)
                    Select Case SrcFuncItemsEmgVAE(i).No
                        ' Both amplifier cut functions, pulse and level, are offered only when
                        ' SystemType is 0.
                        Case FuncNo.AmplifierCut_Level, FuncNo.AmplifierCut_Pulse
                            If m_SetData.Configuration.SystemType <> 0 Then Continue For
                            Src.Add(SrcFuncItemsEmgVAE(i))
                        ' Same EOL rule as the General VA branch, applied to the Emergency EOL
                        ' entry.
                        Case FuncNo.EmgEOL
                            Select Case m_SetData.Configuration.CmnEOL
                                Case 1
                                    Src.Add(SrcFuncItemsEmgVAE(i))
                                Case 2, 3
                                    newfuncitem = SrcFuncItemsEmgVAE(i).Clone
                                    newfuncitem.Cont1 = Contents1Type.None
                                    Src.Add(newfuncitem)
                            End Select
                        Case Else
                            Src.Add(SrcFuncItemsEmgVAE(i))
                    End Select
                Next
            ' Identical to the EmergencyVA branch; the unit matters only in CreateCont1Items,
            ' IsDisableItemCont1 and CheckRepeatingEOL.
            Case FunctionType.EmergencyE
                Src = New ArrayList()
                For i = 0 To UBound(SrcFuncItemsEmgVAE)
                    Select Case SrcFuncItemsEmgVAE(i).No
                        Case FuncNo.AmplifierCut_Level, FuncNo.AmplifierCut_Pulse
                            If m_SetData.Configuration.SystemType <> 0 Then Continue For
                            Src.Add(SrcFuncItemsEmgVAE(i))
                        Case FuncNo.EmgEOL
                            Select Case m_SetData.Configuration.CmnEOL
                                Case 1
                                    Src.Add(SrcFuncItemsEmgVAE(i))
                                Case 2, 3
                                    newfuncitem = SrcFuncItemsEmgVAE(i).Clone
                                    newfuncitem.Cont1 = Contents1Type.None
                                    Src.Add(newfuncitem)
                            End Select
                        Case Else
                            Src.Add(SrcFuncItemsEmgVAE(i))
                    End Select
                Next
            ' Having no template, RM300MF leaves Src Nothing, so both m_FunctionList and
            ' m_FuncItems stay Nothing.
            Case FunctionType.RM300MF
            Case FunctionType.RM320F
                Src = New ArrayList()
                ' The remote templates are used unfiltered, so the list holds the template objects
                ' themselves.
                Src.AddRange(SrcFuncItemsRM320F)
            Case FunctionType.RM200M
                Src = New ArrayList()
                Src.AddRange(SrcFuncItemsRM200M)
            Case FunctionType.RM210
                Src = New ArrayList()
                Src.AddRange(SrcFuncItemsRM210)
        End Select

        If Src IsNot Nothing Then
            ' ToArray with the element type gives a typed array that CType can convert to
            ' FuncItem().
            m_FunctionList = CType(Src.ToArray(GetType(FuncItem)), FuncItem())
        End If

        m_FuncItems = Nothing
        If m_FunctionList IsNot Nothing Then
            Src = New ArrayList()
            For i = 0 To UBound(m_FunctionList)
                ' Names come from GetFunctionName, so the same number gets a different label in
                ' each FunctionType.
                Dim newitem As New InputItem(m_FunctionList(i).No, GetFunctionName(m_FunctionList(i).No))
                Src.Add(newitem)
            Next
            m_FuncItems = CType(Src.ToArray(GetType(InputItem)), InputItem())
        End If
    End Sub
    ''' <summary>
    ''' Maps a number to its label within the current family; None always gets the disable label,
    ''' while a number with no case in that family gives an empty string, as every other number does
    ''' for RM300MF. Input names come from Naming, using func - 1 as the zero-based input index.
    ''' </summary>
    Private Function GetFunctionName(ByVal func As Integer) As String
        GetFunctionName = ""
        If func = FuncNo.None Then
            GetFunctionName = ClsLanguage.ComboBoxItemSoundSourceDisable
        Else
            Select Case m_Type
                Case FunctionType.GeneralVA, FunctionType.GeneralE
                    Select Case func
                        Case FuncNo.Input1, FuncNo.Input2, FuncNo.Input3, FuncNo.Input4
                            GetFunctionName = m_SetData.Naming(func - 1).Name
                        Case FuncNo.EV1
                            GetFunctionName = ClsLanguage.LabelNamingGenEv1
                        Case FuncNo.EV2
                            GetFunctionName = ClsLanguage.LabelNamingGenEv2
                        Case FuncNo.EV3
                            GetFunctionName = ClsLanguage.LabelNamingGenEv3
                        Case FuncNo.EV4
                            GetFunctionName = ClsLanguage.LabelNamingGenEv4
                        Case FuncNo.EV5
                            GetFunctionName = ClsLanguage.LabelNamingGenEv5
                        Case FuncNo.EV6
                            GetFunctionName = ClsLanguage.LabelNamingGenEv6
                        Case FuncNo.EOL
                            GetFunctionName = ClsLanguage.LabelEOL
                        Case FuncNo.Power
                            GetFunctionName = ClsLanguage.CtrlInputItemGen12
                        Case FuncNo.FailureACK
                            GetFunctionName = ClsLanguage.ComboBoxItemFunctionFaultAcknowledge
                        Case FuncNo.FailureReset
                            GetFunctionName = ClsLanguage.CtrlInputItemGen14
                        Case FuncNo.FailureInput
                            GetFunctionName = ClsLanguage.CtrlInputItemGen15
                    End Select
                Case FunctionType.EmergencyVA, FunctionType.EmergencyE
                    Select Case func
                        Case FuncNo.EvacuationEV_Pulse
                            GetFunctionName = ClsLanguage.ComboBoxItemSoundSourceEmgEv1Pulse
                        Case FuncNo.EvacuationEV_Level
                            GetFunctionName = ClsLanguage.ComboBoxItemSoundSourceEmgEv1Level
                        Case FuncNo.AlertEV_Pulse
                            GetFunctionName = ClsLanguage.ComboBoxItemSoundSourceEmgEv2Pulse
                        Case FuncNo.AlertEV_Level
                            GetFunctionName = ClsLanguage.ComboBoxItemSoundSourceEmgEv2Level
                        Case FuncNo.EmgSilence
                            GetFunctionName = ClsLanguage.ComboBoxItemSoundSourceSilence
                        Case FuncNo.EmgReset
                            GetFunctionName = ClsLanguage.ComboBoxItemSoundSourceReset
                        Case FuncNo.AmplifierCut_Pulse
                            GetFunctionName = ClsLanguage.ComboBoxItemSoundSourceAmpCutPulse
                        Case FuncNo.AmplifierCut_Level
                            GetFunctionName = ClsLanguage.ComboBoxItemSoundSourceAmpCutLevel
                        Case FuncNo.EmgEOL
                            GetFunctionName = ClsLanguage.LabelEOL
                    End Select
                Case FunctionType.RM320F
                    Select Case func
                        Case FuncNo.ZoneSelection
                            GetFunctionName = ClsLanguage.ComboBoxItemFunctionZoneSelection
                        Case FuncNo.FailureReceipt
                            GetFunctionName = ClsLanguage.ComboBoxItemFunctionFaultAcknowledge
                        Case FuncNo.AllCall
                            GetFunctionName = ClsLanguage.ComboBoxItemFunctionAllSelect
                        Case FuncNo.MFFailureReset
                            GetFunctionName = ClsLanguage.CtrlInputItemRMEmg4
                    End Select
                Case FunctionType.RM200M, FunctionType.RM210
                    Select Case func
                        Case FuncNo.ZoneSelection
                            GetFunctionName = ClsLanguage.ComboBoxItemFunctionZoneSelection
                        Case FuncNo.EVStart
                            GetFunctionName = ClsLanguage.ComboBoxItemFunctionEVStart
                    End Select
            End Select
        End If
    End Function
    ''' <summary>
    ''' Adds one entry to m_Contents1List per Contents1Type value in enum order, so each Add
    ''' position is significant. The same Src buffer is reused: ToArray takes a snapshot, and later
    ''' Insert or Clear calls do not affect arrays already added.
    ''' </summary>
    Private Sub CreateCont1Items()
        Dim Src As New ArrayList()
        Dim i As Integer


        m_Contents1List.Clear()
        m_Contents1List.Add(Nothing)

        Src.Clear()
        ' Zone list: 0 for disable, then zones 1 to 90 named from the settings' default indexer at
        ' zero-based positions 0 to 89.
        Src.Add(New InputItem(0, ClsLanguage.ComboBoxItemZoneDisable))
        For i = 0 To 89
            Src.Add(New InputItem(i + 1, m_SetData(i).Name))
        Next
        m_Contents1List.Add(Src.ToArray(GetType(InputItem)))

        ' The ZoneStop list is the zone list with the stop entry inserted second, giving 92
        ' entries with zone n at position n + 1.
        Src.Insert(1, New InputItem(RM_ExternalFailure, ClsLanguage.ComboBoxItemZoneEvStop))
        m_Contents1List.Add(Src.ToArray(GetType(InputItem)))

        Src.Clear()
        ' The EV list numbers its six entries 0 to 5 with no disable entry, labelled 1 to 6 by
        ' appending i + 1 to the base text.
        For i = 0 To 5
            Src.Add(New InputItem(i, ClsLanguage.ComboBoxItemBeginningEV + CStr(i + 1)))
        Next
        m_Contents1List.Add(Src.ToArray(GetType(InputItem)))

        ' Audio output names come from the VA names for the VA types and from the unit chosen by
        ' m_UnitNo for the E types; other types add Nothing so the Surve and SurveEx lists still
        ' land at indexes 5 and 6.
        Select Case m_Type
            Case FunctionType.GeneralVA
                Src.Clear()
                Src.Add(New InputItem(0, ClsLanguage.ComboBoxItemZoneDisable))
                For i = 0 To 5
                    Src.Add(New InputItem(i + 1, m_SetData.Naming.VaAOName(i).Name))
                Next
                m_Contents1List.Add(Src.ToArray(GetType(InputItem)))
            Case FunctionType.GeneralE
                Src.Clear()
                Src.Add(New InputItem(0, ClsLanguage.ComboBoxItemZoneDisable))
                For i = 0 To 5
                    Src.Add(New InputItem(i + 1, m_SetData.Naming.E(m_UnitNo)(i).Name))
                Next
                m_Contents1List.Add(Src.ToArray(GetType(InputItem)))
            Case FunctionType.EmergencyVA
                Src.Clear()
                Src.Add(New InputItem(0, ClsLanguage.ComboBoxItemZoneDisable))
                For i = 0 To 5
                    Src.Add(New InputItem(i + 1, m_SetData.Naming.VaAOName(i).Name))
                Next
                m_Contents1List.Add(Src.ToArray(GetType(InputItem)))
            Case FunctionType.EmergencyE
                Src.Clear()
                Src.Add(New InputItem(0, ClsLanguage.ComboBoxItemZoneDisable))
                For i = 0 To 5
                    Src.Add(New InputItem(i + 1, m_SetData.Naming.E(m_UnitNo)(i).Name))
                Next
                m_Contents1List.Add(Src.ToArray(GetType(InputItem)))
            Case Else
                m_Contents1List.Add(Nothing)
        End Select

        Src.Clear()
        Src.Add(New InputItem(0, ClsLanguage.ComboBoxItemZoneDisable))
        ' Surveillance list: disable plus groups 1 to 64.
        For i = 0 To 63
            Src.Add(New InputItem(i + 1, m_SetData.SurvGroup(i).GroupName))
        Next
        m_Contents1List.Add(Src.ToArray(GetType(InputItem)))

        ' SurveEx inserts the external failure entry second, mirroring the ZoneStop list.
        Src.Insert(1, New InputItem(RM_ExternalFailure, ClsLanguage.CtrlInputItemCont1ExternalFailure))
        m_Contents1List.Add(Src.ToArray(GetType(InputItem)))
    End Sub
    ''' <summary>
    ''' Adds Nothing for None, then the CtrlOut and EmgCtrlOut lists, matching the Contents2Type
    ''' order.
    ''' </summary>
    Private Sub CreateCont2Items()
        Dim Src As New ArrayList()
        Dim i As Integer
        Dim setindex As Integer
        m_Contents2List.Clear()
        m_Contents2List.Add(Nothing)

        Src.Clear()
        Src.Add(New InputItem(0, ClsLanguage.ComboBoxItemOutputTerminalDisable))
        For i = 0 To 7
            Src.Add(New InputItem(i + 1, m_SetData.Naming.VaCOGenName(i).Name))
        Next
        ' E unit j's outputs are numbered after VA's eight: setindex = (j + 1) * 8 + i + 1, so
        ' unit 0 gets 9 to 16 and unit 8 gets 73 to 80, giving 81 entries with disable;
        ' IsDisableItemCont2 relies on this numbering.
        For j As Integer = 0 To 8
            For i = 0 To 7
                setindex = (j + 1) * 8 + i + 1
                Src.Add(New InputItem(setindex, m_SetData.Naming.E(j).COGenName(i).Name))
            Next
        Next
        m_Contents2List.Add(Src.ToArray(GetType(InputItem)))

        ' Emergency outputs: 0 for disable, RM_ExternalFailure for all, 1 for VA, then E units 1
        ' to 9 as numbers 2 to 10.
        Src.Clear()
        Src.Add(New InputItem(0, ClsLanguage.ComboBoxItemOutputTerminalDisable))
        Src.Add(New InputItem(RM_ExternalFailure, ClsLanguage.CtrlOutputItemEmgAll))
        Src.Add(New InputItem(1, ClsLanguage.LabelVa))
        For i = 1 To 9
            Src.Add(New InputItem(i + 1, ClsLanguage.LabelVe & "(" & i & ")"))
        Next
        m_Contents2List.Add(Src.ToArray(GetType(InputItem)))
    End Sub
    ''' <summary>
    ''' The list is the same for every FunctionType; slot 0 holds Nothing for Contents3Type.None.
    ''' </summary>
    Private Sub CreateCont3Items()
        Dim Src As New ArrayList()

        Src.Add(New InputItem(0, ClsLanguage.ComboBoxItemSoundSourceSilence))
        Src.Add(New InputItem(1, ClsLanguage.ComboBoxItemSoundSourceReset))

        m_Contents3List.Clear()
        m_Contents3List.Add(Nothing)
        m_Contents3List.Add(Src.ToArray(GetType(InputItem)))
    End Sub
    ''' <summary>
    ''' Same fixed shape as CreateCont3Items, indexed by ModeType.
    ''' </summary>
    Private Sub CreateModeItems()
        Dim Src As New ArrayList()

        Src.Add(New InputItem(0, ClsLanguage.ComboBoxItemCtrlModeNormallyOpen))
        Src.Add(New InputItem(1, ClsLanguage.ComboBoxItemCtrlModeNormallyClose))

        m_ModeList.Clear()
        m_ModeList.Add(Nothing)
        m_ModeList.Add(Src.ToArray(GetType(InputItem)))
    End Sub
#End Region

#Region "RepeatingEOL"
    ''' <summary>
    ''' After slot input has been set, clears one other slot that now conflicts over EOL and returns
    ''' that slot's index, or -1 when nothing changed. It edits the settings object passed to
    ''' CreateItems and changes at most one slot per call, so clearing every conflict takes repeated
    ''' calls. General slots with source 11 and Emergency slots with source 5 count as EOL.
    ''' </summary>
    Public Function CheckRepeatingEOL(ByVal input As Integer) As Integer
        Select Case m_Type
            Case FunctionType.GeneralVA
                Select Case m_SetData.Configuration.CmnEOL
                    ' With CmnEOL 2 or 3 only one EOL slot is allowed overall: the first other
                    ' slot with source 11 has its source reset to 0, and its zone is left
                    ' unchanged.
                    Case 2, 3
                        For i As Integer = 0 To 7
                            If m_SetData.General(i).SoundSourceNameIdx = 11 And input <> i Then
                                m_SetData.General(i).SoundSourceNameIdx = 0
                                Return i
                            End If
                        Next
                    ' With CmnEOL 1 EOL slots may coexist on different zones; only when slot input
                    ' is EOL with a nonzero zone is another EOL slot on that zone cleared, source
                    ' and zone both reset to 0. Example: slots 1 and 4 both EOL on zone 3, input =
                    ' 4 clears slot 1 and returns 1. input indexes General directly here, so it
                    ' must be 0 to 7.
                    Case 1
                        If m_SetData.General(input).SoundSourceNameIdx = 11 Then
                            Dim zone As Integer = m_SetData.General(input).ZoneNameIdx
                            If zone <> 0 Then
                                For i As Integer = 0 To 7
                                    If m_SetData.General(i).SoundSourceNameIdx = 11 And m_SetData.General(i).ZoneNameIdx = zone And input <> i Then
                                        m_SetData.General(i).SoundSourceNameIdx = 0
                                        m_SetData.General(i).ZoneNameIdx = 0
                                        Return i
                                    End If
                                Next
                            End If
                        End If
                End Select
            Case FunctionType.GeneralE
                Select Case m_SetData.Configuration.CmnEOL
                    ' For the E units only CmnEOL 2 applies the single-EOL rule; with 3 nothing
                    ' changes, as with the GeneralE filtering in CreateFuncItems.
                    Case 2
                        For i As Integer = 0 To 7
                            If m_SetData.General.Ve(m_UnitNo)(i).SoundSourceNameIdx = 11 And input <> i Then
                                m_SetData.General.Ve(m_UnitNo)(i).SoundSourceNameIdx = 0
                                Return i
                            End If
                        Next
                    Case 1
                        If m_SetData.General.Ve(m_UnitNo)(input).SoundSourceNameIdx = 11 Then
                            Dim zone As Integer = m_SetData.General.Ve(m_UnitNo)(input).ZoneNameIdx
                            If zone <> 0 Then
                                For i As Integer = 0 To 7
                                    If m_SetData.General.Ve(m_UnitNo)(i).SoundSourceNameIdx = 11 And m_SetData.General.Ve(m_UnitNo)(i).ZoneNameIdx = zone And input <> i Then
                                        m_SetData.General.Ve(m_UnitNo)(i).SoundSourceNameIdx = 0
                                        m_SetData.General.Ve(m_UnitNo)(i).ZoneNameIdx = 0
                                        Return i
                                    End If
                                Next
                            End If
                        End If
                End Select
            ' Same rules over the six Emergency slots, with 5 as the EOL source value; in the
            ' CmnEOL 1 case input must be 0 to 5.
            Case FunctionType.EmergencyVA
                Select Case m_SetData.Configuration.CmnEOL
                    Case 2, 3
                        For i As Integer = 0 To 5
                            If m_SetData.Emergency(i).SoundSourceNameIdx = 5 And input <> i Then
                                m_SetData.Emergency(i).SoundSourceNameIdx = 0
                                Return i
                            End If
                        Next
                    Case 1
                        If m_SetData.Emergency(input).SoundSourceNameIdx = 5 Then
                            Dim zone As Integer = m_SetData.Emergency(input).ZoneNameIdx
                            If zone <> 0 Then
                                For i As Integer = 0 To 5
                                    If m_SetData.Emergency(i).SoundSourceNameIdx = 5 And m_SetData.Emergency(i).ZoneNameIdx = zone And input <> i Then
                                        m_SetData.Emergency(i).SoundSourceNameIdx = 0
                                        m_SetData.Emergency(i).ZoneNameIdx = 0
                                        Return i
                                    End If
                                Next
                            End If
                        End If
                End Select
            Case FunctionType.EmergencyE
                Select Case m_SetData.Configuration.CmnEOL
                    ' As in the GeneralE branch, only CmnEOL 2 applies the single-EOL rule here.
                    Case 2
                        For i As Integer = 0 To 5
                            If m_SetData.Emergency.Ve(m_UnitNo)(i).SoundSourceNameIdx = 5 And input <> i Then
                                m_SetData.Emergency.Ve(m_UnitNo)(i).SoundSourceNameIdx = 0
                                Return i
                            End If
                        Next
                    Case 1
                        If m_SetData.Emergency.Ve(m_UnitNo)(input).SoundSourceNameIdx = 5 Then
                            Dim zone As Integer = m_SetData.Emergency.Ve(m_UnitNo)(input).ZoneNameIdx
                            If zone <> 0 Then
                                For i As Integer = 0 To 5
                                    If m_SetData.Emergency.Ve(m_UnitNo)(i).SoundSourceNameIdx = 5 And m_SetData.Emergency.Ve(m_UnitNo)(i).ZoneNameIdx = zone And input <> i Then
                                        m_SetData.Emergency.Ve(m_UnitNo)(i).SoundSourceNameIdx = 0
                                        m_SetData.Emergency.Ve(m_UnitNo)(i).ZoneNameIdx = 0
                                        Return i
                                    End If
                                Next
                            End If
                        End If
                End Select
        End Select
        ' -1 also covers the remote types and CmnEOL values with no case.
        Return -1
    End Function
#End Region

End Class
