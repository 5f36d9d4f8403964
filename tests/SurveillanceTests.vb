''' <summary>
''' The Surveillance screen (UserControlSurv with its UserControlSurvGrid items) in the program as
''' FormMain joins it, reached with its main-menu button.
''' </summary>
Public Class SurveillanceTests

    ''' <summary>
    ''' Group 2 chosen, named, its fault status output set to All and the VA item switched on: the
    ''' group holds them and the saved file has them in the group's block.
    ''' </summary>
    <Fact>
    Public Sub GroupNameStatusOutputAndItemLandInSurvGroupAndInTheSetDataFile()
        StartProgram()
        Dim saved As ClassSetData = ProgramSetData.Save()
        Dim f As String = Path.Combine(Path.GetTempPath(), "vm3000-surv-test.vmd")
        Try
            StartFromNew()
            MainForm.ButtonSeverance.PerformClick()
            Application.DoEvents()
            Dim surv As UserControlSurv = mUserControlSurv1
            Assert.True(surv.Visible)

            surv.ComboBoxSurvGroup.SelectedIndex = 1
            surv.TextBoxGrpName.Text = "Hall"
            surv.ComboBoxStatusOutput.SelectedIndex = 1
            ' A click on the VA item's only checkbox (column 0 is the name): Mono's grid toggles the
            ' cell, then raises CellContentClick.
            Dim grid As DataGridView = surv.UserControlSurvGrid1.DataGridView1
            grid.CurrentCell = grid(1, 0)
            Raise(grid, "OnCellContentClick", New DataGridViewCellEventArgs(1, 0))
            Dim grp As ClassSurvGroup = SetData.SurvGroup(1)
            Assert.Equal("Hall", grp.GroupName)
            Assert.Equal(255, grp.StatusOutput)
            Assert.Equal(1, grp(enumSurvItem.VM3000VA).OnOff(0, 0))
            Assert.Equal(0, SetData.SurvGroup(0)(enumSurvItem.VM3000VA).OnOff(0, 0))

            WriteSetDataFileText(f, System.Text.Encoding.UTF8)
            Dim lines As String() = File.ReadAllLines(f)
            Dim at As Integer = Array.IndexOf(lines, "GRP2") + 1
            Assert.Equal("-NAME = Hall", lines(at))
            Assert.Equal("-OUTPUT = 255", lines(at + 1))
            Assert.Equal("-VA = 1", lines(at + 2))
        Finally
            File.Delete(f)
            ProgramSetData.Restore(saved)
        End Try
    End Sub

End Class
