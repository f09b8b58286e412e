''' <summary>
''' Changes the main form's selection boxes one after another and checks that the sensor, pipe and
''' accessory grids are recalculated after each change. Each change keeps the earlier ones. The
''' first test walks through hole count, class, filter, accessory and device type. The second shows
''' two rules: pipes are listed only when some sensor fits, and an extra function without a matching
''' accessory record leaves pipes listed while the not-available frame shows.
''' </summary>
Public Class CalculateTests

    <Fact>
    Public Sub Calculate_FollowsEachChangedSelection()
        UI.Run(Sub()
                   ' Only the hole count changes here; the other boxes keep their start
                   ' selections, and one sensor row is expected.
                   Main.cboNumberOfHoles.SelectedIndex = 6
                   Assert.Equal({"0.015"}, UI.Column(Main.objPossibleSens, 0))
                   Main.cboClass.SelectedIndex = 1
                   Assert.Equal({"A", "B", "B"}, UI.Column(Main.objPossibleSens, 2))
                   ' Twelve pipe rows, which fall into three groups of four ascending lengths.
                   Assert.Equal({"52", "79", "92", "105", "66", "98", "115", "131", "82", "123", "143", "164"}, UI.Column(Main.objPossiblePipe, 2))
                   Main.cboFilter.SelectedIndex = 2
                   Assert.Equal({"0.020", "0.120"}, UI.Column(Main.objPossibleSens, 0))
                   ' After the filter change only the first pipe length is checked.
                   Assert.Equal("44", UI.Column(Main.objPossiblePipe, 2)(0))
                   Main.cboClass.SelectedIndex = 2
                   Main.cboNumberOfHoles.SelectedIndex = 20
                   ' SF-400 pipes end at 20 holes: a sensor fits, no pipe does.
                   Assert.Equal(1, Main.objPossibleSens.RowCount)
                   Assert.Equal(0, Main.objPossiblePipe.RowCount)
                   Assert.True(Main.fraPipeNotAvailable.Visible)
                   ' With no pipe listed, both the Report and the Diameters buttons are disabled.
                   Assert.False(Main.btnReport.Enabled)
                   Assert.False(Main.btnDiameters.Enabled)
                   Main.cboFilter.SelectedIndex = 1
                   Main.cboClass.SelectedIndex = 0
                   Main.cboNumberOfHoles.SelectedIndex = 0
                   Main.cboAux.SelectedIndex = 1
                   ' Accessory records of one type, of two types and of OXY·SENS alone are each listed.
                   Assert.Equal({Strings.Label16.Text, Strings.Label16.Text, ""}, UI.Column(Main.objPossibleAux, 0))
                   Assert.Equal({"", Strings.Label14.Text, ""}, UI.Column(Main.objPossibleAux, 2))
                   Assert.Equal({"", "", "OXY·SENS"}, UI.Column(Main.objPossibleAux, 4))
                   Assert.Equal({"49", "61", "77"}, UI.Column(Main.objPossiblePipe, 2))
                   Assert.True(Main.fraPipeAvailable.Visible)
                   Main.cboDeviceType.SelectedIndex = 1
                   ' The device change alone recalculates the grid, giving three sensor rows under
                   ' the selections made above.
                   Assert.Equal({"0.060", "0.180", "0.140"}, UI.Column(Main.objPossibleSens, 0))
               End Sub)
    End Sub

    <Fact>
    Public Sub Calculate_NeedsASensorForAnyPipeAndAnAccessoryForAnExtraFunction()
        UI.Run(Sub()
                   ' 11 holes of class A: no sensor, so the pipes that would fit are not listed.
                   Main.cboNumberOfHoles.SelectedIndex = 10
                   Assert.Equal(0, Main.objPossibleSens.RowCount)
                   Assert.Equal(0, Main.objPossiblePipe.RowCount)
                   ' Device 2 with SF-400 has sensors and pipes for the extra function, but no accessory.
                   Main.cboDeviceType.SelectedIndex = 1
                   Main.cboFilter.SelectedIndex = 2
                   Main.cboAux.SelectedIndex = 1
                   Assert.Equal(3, Main.objPossibleSens.RowCount)
                   ' Ten pipe rows are listed, yet the frame checked below is the not-available
                   ' one; here it follows the missing accessory, not the pipe count.
                   Assert.Equal(10, Main.objPossiblePipe.RowCount)
                   Assert.Equal(0, Main.objPossibleAux.RowCount)
                   Assert.True(Main.fraPipeNotAvailable.Visible)
                   ' The Diameters button still follows the listed pipes, unlike the availability
                   ' frames.
                   Assert.True(Main.btnDiameters.Enabled)
               End Sub)
    End Sub

End Class
