Public Class StartTests

    <Fact>
    Public Sub Start_ShowsDevicesAndCalculatesTheFirstDevice()
        UI.Run(Sub()
                   Assert.Equal("PipeXpress - " & Strings.Label95.Text, Main.Text)
                   Assert.Equal(2, Main.cboDeviceType.Items.Count)
                   Assert.True(Main.objPossibleSens.RowCount > 0)
                   Assert.True(Main.fraPipeAvailable.Visible)
               End Sub)
    End Sub

End Class
