''' <summary>
''' Tests the diameter window, which opens for a selected pipe row either from the Diameters button
''' or from a double click on the pipe grid. frmMain's per-pipe diameter arrays are read back
''' through Diameters. Symmetric and asymmetric U-pipes are checked value by value, and a symmetric
''' split is checked by the hole count of each branch. Four failing cases must give their message
''' instead of the window. ShownBy closes whatever window comes up, so each test goes on from the
''' main form with the arrays already filled.
''' </summary>
Public Class DiameterTests

    ''' <summary>The diameters frmMain worked out for pipe 1 to 8, each without its empty holes.</summary>
    Private Shared Function Diameters() As Single()()
        ' Zero entries are dropped, so each inner array's length is that branch's hole count;
        ' pipes whose entries are all 0 come out empty.
        Return {Main.gsngDiameterPipe01, Main.gsngDiameterPipe02, Main.gsngDiameterPipe03, Main.gsngDiameterPipe04,
                Main.gsngDiameterPipe05, Main.gsngDiameterPipe06, Main.gsngDiameterPipe07, Main.gsngDiameterPipe08
               }.Select(Function(p) p.Where(Function(d) d > 0).ToArray()).ToArray()
    End Function

    ''' <summary>Runs action and returns the window it opened, closed again.</summary>
    Private Shared Function ShownBy(action As Action) As Form
        Dim shown As Form = Nothing
        UI.Modal(action, Sub(f)
                             ' Each window overwrites shown, so the last one to appear is the one
                             ' returned.
                             shown = f
                             f.Close()
                         End Sub)
        Return shown
    End Function

    Private Shared Function PressDiameters() As Form
        Return ShownBy(Sub() Main.btnDiameters.PerformClick())
    End Function

    <Fact>
    Public Sub Diameters_ButtonShowsTheRecordsForASymmetricUPipe()
        UI.Run(Sub()
                   Main.cboNumberOfHoles.SelectedIndex = 6
                   Main.cboClass.SelectedIndex = 1
                   ' Row 1 is the symmetric pipe that the summary label describes. Its 7 holes
                   ' split into branches of 4 and 3 diameters, both running from 4.8 to 2.6.
                   Main.objPossiblePipe.CurrentCell = Main.objPossiblePipe.Rows(1).Cells(0)
                   Dim dlg As ASDCalc.frmDiameter = Forms.frmDiameter
                   Assert.Same(dlg, PressDiameters())
                   Assert.Equal({4.8F, 4.1F, 3.3F, 2.6F}, Diameters()(0))
                   Assert.Equal({4.8F, 3.7F, 2.6F}, Diameters()(1))
                   Assert.Equal("ALL-SPEC/HI-SPEC, 7 holes, " & Strings.Label19.Text & ", symmetric", dlg.lblSummary.Text)
                   ' Tag 0 here stands against Tag 1 with note value 8 in the asymmetric test
                   ' below.
                   Assert.Equal(0, dlg.fraNote.Tag)
               End Sub)
    End Sub

    <Fact>
    Public Sub Diameters_DoubleClickShowsTheRecordsForAnAsymmetricUPipe()
        UI.Run(Sub()
                   Main.chkPipeAsym.Checked = True
                   Main.cboAsymPipeSystem.SelectedIndex = 1
                   Main.cboHolesPipe01.SelectedIndex = 4
                   Main.cboHolesPipe02.SelectedIndex = 2
                   Dim dlg As ASDCalc.frmDiameter = Forms.frmDiameter
                   ' A double click on row 0, cell 0 must open the same frmDiameter instance that
                   ' the button opens.
                   Assert.Same(dlg, ShownBy(Sub() UI.CellEvent(Main.objPossiblePipe, "OnCellDoubleClick", 0, 0)))
                   ' The branches hold 5 and 3 diameters, matching the 8 holes of the two
                   ' selections.
                   Assert.Equal({4.8F, 4.3F, 3.7F, 3.2F, 2.6F}, Diameters()(0))
                   Assert.Equal({4.8F, 3.7F, 2.6F}, Diameters()(1))
                   Assert.Equal(1, dlg.fraNote.Tag)
                   Assert.Equal("8", dlg.lblNoteValue.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub Diameters_SymmetricSplitGivesTheRemainderToTheFirstBranches()
        UI.Run(Sub()
                   Main.cboFilter.SelectedIndex = 0
                   Main.cboClass.SelectedIndex = 2
                   Main.cboNumberOfHoles.SelectedIndex = 22
                   Dim splits As New List(Of String)
                   ' 23 holes leave a remainder of 1, 2, 3 and 7 over the U, M, double U and quadruple U pipes.
                   For row As Integer = 0 To 3
                       Main.objPossiblePipe.CurrentCell = Main.objPossiblePipe.Rows(row).Cells(0)
                       PressDiameters()
                       ' The lengths of all eight arrays, with empty pipes skipped, give the holes
                       ' per branch in branch order.
                       splits.Add(String.Join(" ", Diameters().Select(Function(p) p.Length).Where(Function(n) n > 0)))
                   Next
                   ' Worked split of 23 holes: over 2 gives 12 11, over 3 gives 8 8 7, over 4
                   ' gives 6 6 6 5, and over 8 gives seven 3s and one 2. Each extra hole goes to
                   ' the lowest-numbered branches.
                   Assert.Equal({"12 11", "8 8 7", "6 6 6 5", "3 3 3 3 3 3 3 2"}, splits)
               End Sub)
    End Sub

    <Fact>
    Public Sub Diameters_GiveTheirMessageInsteadOfTheWindow()
        UI.Run(Sub()
                   Dim texts As New List(Of String)
                   ' No pipe row selected.
                   texts.AddRange(UI.Modal(Sub() Main.btnDiameters.PerformClick()))
                   ' 19 holes on an I-pipe: no record holds 19 diameters.
                   Main.cboFilter.SelectedIndex = 0
                   Main.cboClass.SelectedIndex = 2
                   Main.cboNumberOfHoles.SelectedIndex = 18
                   Main.objPossiblePipe.CurrentCell = Main.objPossiblePipe.Rows(0).Cells(0)
                   texts.AddRange(UI.Modal(Sub() Main.btnDiameters.PerformClick()))
                   ' Device 2 lists a U-pipe for 1 hole, which leaves a branch without holes.
                   Main.cboDeviceType.SelectedIndex = 1
                   Main.objPossiblePipe.CurrentCell = Main.objPossiblePipe.Rows(1).Cells(0)
                   texts.AddRange(UI.Modal(Sub() Main.btnDiameters.PerformClick()))
                   ' An uneven asymmetric layout lists no pipe and so disables the button; the check behind it still answers.
                   Main.chkPipeAsym.Checked = True
                   Main.cboAsymPipeSystem.SelectedIndex = 1
                   Main.cboHolesPipe01.SelectedIndex = 6
                   Assert.False(Main.btnDiameters.Enabled)
                   texts.AddRange(UI.Modal(Sub() Main.GetDiameter(False)))
                   ' The messages must arrive in the order of the four cases above.
                   Assert.Equal({Strings.Label27.Text, Strings.Label26.Text, Strings.Label28.Text, Strings.Label32.Text}, texts)
               End Sub)
    End Sub

End Class
