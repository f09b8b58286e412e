''' <summary>
''' Checks the asymmetric pipe layout of the main form. Ticking chkPipeAsym hides the single hole
''' count and enables the branch frame. Each of the five pipe forms then shows its own number of
''' branch boxes and its own sketch, and the calculation works on the holes entered per branch. The
''' second test raises one branch past the allowed ratio to the smallest branch: the warning frame
''' appears and no pipe is offered.
''' </summary>
Public Class AsymmetricTests

    <Fact>
    Public Sub Asymmetric_ShowsTheBranchesOfEachFormAndCalculatesOnTheirHoles()
        UI.Run(Sub()
                   Dim combos = {Main.cboHolesPipe01, Main.cboHolesPipe02, Main.cboHolesPipe03, Main.cboHolesPipe04,
                                 Main.cboHolesPipe05, Main.cboHolesPipe06, Main.cboHolesPipe07, Main.cboHolesPipe08}
                   Dim sketches = {Main.picIpipeSmall, Main.picUpipeSmall, Main.picMpipeSmall, Main.pic2UpipeSmall, Main.pic4UpipeSmall}
                   Main.chkPipeAsym.Checked = True
                   Assert.False(Main.cboNumberOfHoles.Visible)
                   Assert.True(Main.fraAsymPipeSystem.Enabled)
                   For form As Integer = 0 To 4
                       Main.cboAsymPipeSystem.SelectedIndex = form
                       ' Form indexes 0 to 4 expect 1, 2, 3, 4 and 8 visible boxes. The count runs
                       ' over all eight combos, so a box that is wrongly left visible also fails.
                       Assert.Equal({1, 2, 3, 4, 8}(form), combos.Count(Function(c) c.Visible))
                       ' Assert.Same compares references, so the main sketch must be the very
                       ' Image object of the matching small picture.
                       Assert.Same(sketches(form).Image, Main.picPipeSmall.Image)
                   Next
                   ' Form 1 has two branches, as the loop showed; the two selections below must
                   ' add up to the 8 read from lblSumOfHoles.
                   Main.cboAsymPipeSystem.SelectedIndex = 1
                   Main.cboHolesPipe01.SelectedIndex = 4
                   Main.cboHolesPipe02.SelectedIndex = 2
                   Assert.Equal("8", Main.lblSumOfHoles.Text)
                   Assert.False(Main.fraAsymmWarning.Visible)
                   ' The sensor class follows the 8 holes, the pipe length the longer branch (2 x 5).
                   Assert.Equal({"0.015"}, UI.Column(Main.objPossibleSens, 0))
                   Assert.Equal({Strings.Label19.Text, Strings.Label19.Text, Strings.Label19.Text}, UI.Column(Main.objPossiblePipe, 0))
                   Assert.Equal({"75", "93", "117"}, UI.Column(Main.objPossiblePipe, 2))
               End Sub)
    End Sub

    <Fact>
    Public Sub Asymmetric_LargestBranchMayHoldTwiceTheSmallest()
        UI.Run(Sub()
                   Main.cboClass.SelectedIndex = 2
                   Main.chkPipeAsym.Checked = True
                   Main.cboAsymPipeSystem.SelectedIndex = 1
                   Main.cboHolesPipe01.SelectedIndex = 5
                   Main.cboHolesPipe02.SelectedIndex = 2
                   Assert.False(Main.fraAsymmWarning.Visible)
                   Assert.Equal(3, Main.objPossiblePipe.RowCount)
                   ' One index step above the accepted value 5 is enough to show the warning and
                   ' to empty the pipe grid.
                   Main.cboHolesPipe01.SelectedIndex = 6
                   Assert.True(Main.fraAsymmWarning.Visible)
                   Assert.Equal(0, Main.objPossiblePipe.RowCount)
                   Assert.True(Main.fraPipeNotAvailable.Visible)
               End Sub)
    End Sub

End Class
