Imports System.Reflection
Imports System.Runtime.Serialization

''' <summary>
''' The program's set data for a test: Save takes a deep copy, StartFromNew puts a new set data in
''' place (as File > New, without its question), Restore puts the copy back. The new or saved
''' fields go into the same ClassSetData object, which every screen holds, and the screens then
''' show it as after File > New / Open, on the System screen with the RM box. (The set data's binary
''' serialization cannot be used: ClassAtt and the surveillance classes are not serializable.)
''' </summary>
Friend Module ProgramSetData

    Public Function Save() As ClassSetData
        Return CType(DeepCopy(SetData, New Dictionary(Of Object, Object)(ReferenceComparer.Instance)), ClassSetData)
    End Function

    Public Sub StartFromNew()
        Dim fresh As New ClassSetData
        ' As FormMain.SetDefaultSetData: the language and the network stay.
        fresh.SelectLanguageIdx = SetData.SelectLanguageIdx
        fresh.Network = SetData.Network
        PutInPlace(fresh)
        MainForm.InitSetDataWithMessageData()
    End Sub

    Public Sub Restore(ByVal saved As ClassSetData)
        PutInPlace(CType(DeepCopy(saved, New Dictionary(Of Object, Object)(ReferenceComparer.Instance)), ClassSetData))
    End Sub

    Private Sub PutInPlace(ByVal data As ClassSetData)
        For Each fld As FieldInfo In GetType(ClassSetData).GetFields(BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic)
            fld.SetValue(SetData, fld.GetValue(data))
        Next
        mUserControlSystem1.InitSystem()
        ShowSystemScreen()
        UpdateErrorListButton()
    End Sub

    ' Objects of the program's classes, arrays and collections are copied field by field; strings,
    ' values and other framework objects are shared.
    Private Function DeepCopy(ByVal obj As Object, ByVal done As Dictionary(Of Object, Object)) As Object
        If obj Is Nothing Then Return Nothing
        Dim t As Type = obj.GetType()
        If t.IsValueType OrElse t Is GetType(String) Then Return obj
        If done.ContainsKey(obj) Then Return done(obj)
        If t.IsArray Then
            Dim arr As Array = CType(CType(obj, Array).Clone(), Array)
            done(obj) = arr
            Dim ind(arr.Rank - 1) As Integer
            For i As Integer = 0 To arr.Length - 1
                Dim r As Integer = i
                For d As Integer = arr.Rank - 1 To 0 Step -1
                    ind(d) = arr.GetLowerBound(d) + r Mod arr.GetLength(d)
                    r = r \ arr.GetLength(d)
                Next
                arr.SetValue(DeepCopy(arr.GetValue(ind), done), ind)
            Next
            Return arr
        End If
        If t.Assembly IsNot GetType(ClassSetData).Assembly AndAlso t.Namespace <> "System.Collections" Then Return obj
        Dim copy As Object = FormatterServices.GetUninitializedObject(t)
        done(obj) = copy
        Dim ct As Type = t
        While ct IsNot Nothing
            For Each fld As FieldInfo In ct.GetFields(BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic Or BindingFlags.DeclaredOnly)
                fld.SetValue(copy, DeepCopy(fld.GetValue(obj), done))
            Next
            ct = ct.BaseType
        End While
        Return copy
    End Function

    Private NotInheritable Class ReferenceComparer
        Implements IEqualityComparer(Of Object)
        Public Shared ReadOnly Instance As New ReferenceComparer
        Public Shadows Function Equals(ByVal x As Object, ByVal y As Object) As Boolean Implements IEqualityComparer(Of Object).Equals
            Return x Is y
        End Function
        Public Shadows Function GetHashCode(ByVal obj As Object) As Integer Implements IEqualityComparer(Of Object).GetHashCode
            Return System.Runtime.CompilerServices.RuntimeHelpers.GetHashCode(obj)
        End Function
    End Class

    ''' <summary>
    ''' The System screen as the user opens it (its button), which also shows the RM box.
    ''' </summary>
    Public Sub ShowSystemScreen()
        MainForm.ButtonMainMenu_Click(ButtonMainMenu(enumMAINMENU.SYSTEM), EventArgs.Empty)
        Application.DoEvents()
    End Sub

    ''' <summary>The program's RM box (its default instance).</summary>
    Public ReadOnly Property RmBox() As FormRmBox
        Get
            Return Global.VM3000.My.MyProject.Forms.FormRmBox
        End Get
    End Property

    ''' <summary>
    ''' An RM-300MF dragged from the RM box onto the VA's first slot.
    ''' </summary>
    Public Sub DropRm300MF()
        DropFromRmBox(RmBox.PanelRM300MF, enumRmType.RM300MF, mUserControlSystem1.UserControlVM3000VA1.PanelRm11)
    End Sub

    ''' <summary>
    ''' A module dragged from the RM box's tile onto a slot: the tile's MouseDown offers the free
    ''' slots, the slot's DragDrop places the module (the data the RM box drags: bitmap + module
    ''' type), the tile's MouseUp ends the drag.
    ''' </summary>
    Public Sub DropFromRmBox(ByVal tile As Control, ByVal type As enumRmType, ByVal slot As Panel)
        Dim dobj As New DataObject(New Bitmap(8, 8))
        dobj.SetData(DataFormats.StringFormat, type)
        Raise(tile, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0))
        Raise(slot, "OnDragDrop", New DragEventArgs(dobj, 0, 0, 0, DragDropEffects.All, DragDropEffects.Copy))
        Raise(tile, "OnMouseUp", New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0))
    End Sub

    ''' <summary>Raises a control's protected On... method (a DataGridView's own too), so its handlers run.</summary>
    Public Sub Raise(ByVal ctl As Control, ByVal method As String, ByVal e As EventArgs)
        ctl.GetType().GetMethod(method, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(ctl, New Object() {e})
    End Sub

End Module

''' <summary>
''' The Zone screen and the error list in the program as FormMain joins them:
''' the program's SetData, mUserControlMatrix1 with mUserControlZoneTool1 or
''' mUserControlErrorListTool1, the screens shown with JumpToSelectDisplay.
''' </summary>
Public Class ZoneErrorListTests

    ''' <summary>
    ''' A user's click on a grid cell: the cell becomes current, then the grid raises CellClick.
    ''' </summary>
    Private Shared Sub ClickCell(ByVal grid As DataGridView, ByVal col As Integer, ByVal row As Integer)
        grid.CurrentCell = grid(col, row)
        Raise(grid, "OnCellClick", New DataGridViewCellEventArgs(col, row))
        Application.DoEvents()
    End Sub

    <Fact>
    Public Sub ZoneEditsLandInSetDataAndInTheSetDataFile()
        StartProgram()
        Dim saved As ClassSetData = ProgramSetData.Save()
        Dim f As String = Path.Combine(Path.GetTempPath(), "vm3000-zone-test.vmd")
        Try
            StartFromNew()
            ' One extension unit, chosen on the System screen.
            mUserControlSystem1.ComboBoxENum.SelectedIndex = 1

            JumpToSelectDisplay(enumSETDATA.ZONE_ZONE, 0, 0, 0, 0)
            Application.DoEvents()
            Assert.True(mUserControlMatrix1.Visible)
            Assert.True(mUserControlZoneTool1.Visible)
            Dim grid As DataGridView = mUserControlMatrix1.DataGridView1
            ' The name, then the output lines of the VA and of VE 1; one row per zone.
            Assert.Equal(LINE_COLUMN_START_IDX + 2 * LINE_NUM, grid.ColumnCount)
            Assert.Equal(ZONE_GROUP_MAX, grid.RowCount)

            ' Zone 1: named in the tool, lines 1 and 3 of the VA and line 1 of VE 1 switched on.
            grid.CurrentCell = grid(0, 0)
            mUserControlZoneTool1.TextBoxZoneName.Text = "Hall"
            ClickCell(grid, LINE_COLUMN_START_IDX + 0, 0)
            ClickCell(grid, LINE_COLUMN_START_IDX + 2, 0)
            ClickCell(grid, LINE_COLUMN_START_IDX + LINE_NUM, 0)
            ' A second click switches a line off again.
            ClickCell(grid, LINE_COLUMN_START_IDX + 1, 0)
            ClickCell(grid, LINE_COLUMN_START_IDX + 1, 0)
            Assert.Equal("Hall", SetData(0).Name)
            Assert.Equal(1, SetData(0)(0))
            Assert.Equal(0, SetData(0)(1))
            Assert.Equal(1, SetData(0)(2))
            Assert.Equal(1, SetData(0)(LINE_NUM))
            Assert.Equal("1", mUserControlZoneTool1.LabelZoneNo.Text)
            Assert.True(CBool(grid(LINE_COLUMN_START_IDX + LINE_NUM, 0).Value))

            ' Zone 5 (its row selected): Selection switches on the lines of the configured units,
            ' Clear switches off every line and keeps the name, Default brings name and lines back
            ' from the default set data.
            grid.CurrentCell = grid(0, 4)
            mUserControlZoneTool1.TextBoxZoneName.Text = "Lobby"
            mUserControlZoneTool1.ButtonZoneSelect.PerformClick()
            For line As Integer = 0 To LINE_MAX - 1
                Assert.Equal(If(line < 2 * LINE_NUM, 1, 0), SetData(4)(line))
            Next
            SetData(4)(LINE_MAX - 1) = 1
            mUserControlZoneTool1.ButtonZoneClear.PerformClick()
            For line As Integer = 0 To LINE_MAX - 1
                Assert.Equal(0, SetData(4)(line))
            Next
            Assert.Equal("Lobby", SetData(4).Name)
            Assert.False(CBool(grid(LINE_COLUMN_START_IDX, 4).Value))
            mUserControlZoneTool1.ButtonZoneSelect.PerformClick()
            mUserControlZoneTool1.ButtonZoneDefault.PerformClick()
            Assert.Equal(SetDataDefault(4).Name, SetData(4).Name)
            Assert.Equal(SetDataDefault(4).Name, mUserControlZoneTool1.TextBoxZoneName.Text)
            For line As Integer = 0 To LINE_MAX - 1
                Assert.Equal(SetDataDefault(4)(line), SetData(4)(line))
            Next
            Assert.Equal("Hall", SetData(0).Name)

            ' Leaving the screen keeps the zones; the set data file carries them (1-based lines).
            ShowSystemScreen()
            WriteSetDataFileText(f, System.Text.Encoding.UTF8)
            Dim lines As String() = File.ReadAllLines(f)
            Assert.Contains("ZONE1 = Hall,1,3,7", lines)
            Assert.Contains("ZONE5 = " & SetDataDefault(4).Name, lines)
        Finally
            File.Delete(f)
            ProgramSetData.Restore(saved)
        End Try
    End Sub

    <Fact>
    Public Sub ErrorsOfARemovedUnitAreListedJumpedToAndRepaired()
        StartProgram()
        Dim saved As ClassSetData = ProgramSetData.Save()
        Try
            StartFromNew()
            ' VE 1 and an RM-300MF with one RM-320F; zone 3 holds only line 1 of VE 1.
            mUserControlSystem1.ComboBoxENum.SelectedIndex = 1
            DropRm300MF()
            SetData.Configuration.VaMf(0).Rm320Number = 1
            SetData(2)(LINE_NUM) = 1
            ' General input 1 of the VA switches control output 9 (VE 1's first), input 2 pages
            ' zone 3, and switch 1 of the RM-320F selects zone 3.
            SetData.General(0).SoundSourceNameIdx = ClassCtrlInputItems.FuncNo.EV1
            SetData.General(0).OutputTerminalNameIdx = 9
            SetData.General(1).SoundSourceNameIdx = ClassCtrlInputItems.FuncNo.EV1
            SetData.General(1).ZoneNameIdx = 3
            SetData.Configuration.VaMf(0).Rm320(0)(0).FuncIdx = ClassCtrlInputItems.FuncNo.ZoneSelection
            SetData.Configuration.VaMf(0).Rm320(0)(0).ZoneNameIdx = 3
            UpdateErrorListButton()
            Assert.Equal(0, m_ErrorListStatus)

            ' VE 1 removed on the System screen: the error marker lights.
            mUserControlSystem1.ComboBoxENum.SelectedIndex = 0
            Assert.Equal(1, m_ErrorListStatus)

            JumpToSelectDisplay(enumSETDATA.ERROR_LIST, 0, 0, 0, 0)
            Application.DoEvents()
            Assert.True(mUserControlErrorListTool1.Visible)
            Dim errs As ArrayList = ErrorSummaryInfo.ErrorSummaryArray
            Assert.Equal(3, errs.Count)
            ' In the order of the walk, numbered from 1: input 1's control output (message 1),
            ' input 2's zone (message 0), then the RM-320F switch's zone.
            Dim outErr As ClassErrorDataInfo = CType(errs(0), ClassErrorDataInfo)
            Assert.Equal(New Integer() {1, 1, enumSETDATA.OPERATION_GN_TERMINAL, 0, 0, 9}, _
                         New Integer() {outErr.No, outErr.MessageIdx, outErr.SetDataKind, outErr.Unit, outErr.PositionIdx, outErr.Data})
            Dim zoneErr As ClassErrorDataInfo = CType(errs(1), ClassErrorDataInfo)
            Assert.Equal(New Integer() {2, 0, enumSETDATA.OPERATION_GN_TERMINAL, 0, 1, 3}, _
                         New Integer() {zoneErr.No, zoneErr.MessageIdx, zoneErr.SetDataKind, zoneErr.Unit, zoneErr.PositionIdx, zoneErr.Data})
            Dim rmErr As ClassErrorDataInfo = CType(errs(2), ClassErrorDataInfo)
            Assert.Equal(New Integer() {3, 0, enumSETDATA.OPERATION_MF_SW, 1, 1, 1, 4, 3}, _
                         New Integer() {rmErr.No, rmErr.MessageIdx, rmErr.SetDataKind, rmErr.RmMf, rmErr.RmMfNo, rmErr.ExpandedRmNo, rmErr.PositionIdx, rmErr.Data})

            ' One row each, with its columns; the RM-320F switch is switch 1 of that RM-320F.
            Dim grid As DataGridView = mUserControlMatrix1.DataGridView1
            Assert.Equal(NumberOfItemsErrorSummary, grid.ColumnCount)
            Assert.Equal(3, grid.RowCount)
            Assert.Equal(ClsLanguage.ErrorMessageConsistencyCOUT, CStr(grid(1, 0).Value))
            Assert.Equal(ClsLanguage.ButtonMainMenuGeneral, CStr(grid(3, 0).Value))
            Assert.Equal(ClsLanguage.LabelVa, CStr(grid(4, 0).Value))
            Assert.Equal(1, CInt(grid(7, 0).Value))
            Assert.Equal(9, CInt(grid(8, 0).Value))
            Assert.Equal(ClsLanguage.ErrorMessageConsistencyZone, CStr(grid(1, 1).Value))
            Assert.Equal(2, CInt(grid(7, 1).Value))
            Assert.Equal(ClsLanguage.ButtonMainMenuRM, CStr(grid(3, 2).Value))
            Assert.Equal(ClsLanguage.LabelRM300MF & " 1", CStr(grid(5, 2).Value))
            Assert.Equal(ClsLanguage.LabelRM320 & " 1", CStr(grid(6, 2).Value))
            Assert.Equal(1, CInt(grid(7, 2).Value))

            ' Jump (the row's button) opens the RM-300MF's switch page of the Event screen.
            ClickCell(grid, NumberOfItemsErrorSummary - 1, 2)
            Assert.Equal(CInt(enumMAINMENU.OPERATION), Display.SelectMainMenu)
            Assert.True(mUserControlOperation1.Visible)
            Assert.Equal(UserControlOperation.enumPage.MFSwitch, mUserControlOperation1.Page)

            ' Auto-repair (ResetErrorInfo, here without the question) clears what the list names;
            ' the list comes back empty and the marker goes out.
            JumpToSelectDisplay(enumSETDATA.ERROR_LIST, 0, 0, 0, 0)
            ResetErrorInfo()
            Assert.Equal(0, SetData.General(0).OutputTerminalNameIdx)
            Assert.Equal(0, SetData.General(1).ZoneNameIdx)
            Assert.Equal(0, SetData.Configuration.VaMf(0).Rm320(0)(0).ZoneNameIdx)
            Assert.Equal(CInt(ClassCtrlInputItems.FuncNo.EV1), SetData.General(1).SoundSourceNameIdx)
            JumpToSelectDisplay(enumSETDATA.ERROR_LIST, 0, 0, 0, 0)
            Assert.Equal(0, mUserControlMatrix1.DataGridView1.RowCount)
            UpdateErrorListButton()
            Assert.Equal(0, m_ErrorListStatus)
        Finally
            ProgramSetData.Restore(saved)
        End Try
    End Sub

    ''' <summary>
    ''' An emergency input's output on a VM-3000E that was removed is listed; Auto Repair (its
    ''' button, answered Yes) clears it, and the list and the marker are empty again.
    ''' </summary>
    <Fact>
    Public Sub AutoRepairClearsTheEmergencyOutputOfARemovedUnit()
        StartProgram()
        Dim saved As ClassSetData = ProgramSetData.Save()
        Try
            StartFromNew()
            mUserControlSystem1.ComboBoxENum.SelectedIndex = 2
            SetData.Emergency(0).SoundSourceNameIdx = ClassCtrlInputItems.FuncNo.EvacuationEV_Pulse
            SetData.Emergency(0).OutputTerminalNameIdx = 3
            mUserControlSystem1.ComboBoxENum.SelectedIndex = 1
            Assert.Equal(1, m_ErrorListStatus)

            JumpToSelectDisplay(enumSETDATA.ERROR_LIST, 0, 0, 0, 0)
            Application.DoEvents()
            Dim err As ClassErrorDataInfo = CType(ErrorSummaryInfo.ErrorSummaryArray(0), ClassErrorDataInfo)
            Assert.Equal(New Integer() {1, enumSETDATA.OPERATION_EM_TERMINAL, 0, 0, 3}, _
                         New Integer() {err.MessageIdx, err.SetDataKind, err.Unit, err.PositionIdx, err.Data})
            Using answers As New DialogAnswers(DialogResult.Yes)
                mUserControlErrorListTool1.ButtonAutoRepair.PerformClick()
            End Using
            Assert.Equal(0, SetData.Emergency(0).OutputTerminalNameIdx)
            Assert.Equal(CInt(ClassCtrlInputItems.FuncNo.EvacuationEV_Pulse), SetData.Emergency(0).SoundSourceNameIdx)
            Assert.Equal(0, mUserControlMatrix1.DataGridView1.RowCount)
            Assert.Equal(0, m_ErrorListStatus)
        Finally
            ProgramSetData.Restore(saved)
        End Try
    End Sub

End Class
