''' <summary>
''' Checks the main form right after start: the window title, the visible menu items, and that
''' picLogo shares its Image with picHONLogo. It also checks both device entries, and that the first
''' device is already calculated with three sensor rows and three pipe lengths, the pipe-available
''' frame shown and Report enabled.
''' </summary>
Public Class StartTests

    <Fact>
    Public Sub Start_ShowsDevicesAndCalculatesTheFirstDevice()
        UI.Run(Sub()
                   Assert.Equal("PipeXpress - " & Strings.Label95.Text, Main.Text)
                   Assert.Equal({Strings.Label41.Text, "?"}, Main.MenuStrip1.Items.Cast(Of ToolStripItem).Where(Function(i) i.Available).Select(Function(i) i.Text))
                   Assert.Same(Main.picHONLogo.Image, Main.picLogo.Image)
                   Assert.Equal({"ALL-SPEC/HI-SPEC", "ASD-CMx"}, Main.cboDeviceType.Items.Cast(Of String))
                   Assert.Equal({"0.015", "0.100", "0.250"}, UI.Column(Main.objPossibleSens, 0))
                   Assert.Equal({"58", "72", "90"}, UI.Column(Main.objPossiblePipe, 2))
                   Assert.True(Main.fraPipeAvailable.Visible)
                   Assert.True(Main.btnReport.Enabled)
               End Sub)
    End Sub

End Class
