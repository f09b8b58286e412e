Imports System.IO

Public Class DeviceDataTests

    ''' <summary>
    ''' The device files are edited in place in the folder the test assembly runs from.
    ''' </summary>
    Private Shared ReadOnly Folder As String = AppDomain.CurrentDomain.BaseDirectory

    ''' <summary>Loads device 1 again with one of its files changed, and restores the file.</summary>
    Private Shared Function LoadWith(name As String, change As Func(Of Byte(), Byte())) As List(Of String)
        Dim path As String = IO.Path.Combine(Folder, name)
        Dim original As Byte() = File.ReadAllBytes(path)
        Try
            ' The callback gets a clone, so original stays intact for the restore. A callback that
            ' returns Nothing deletes the file instead.
            Dim changed As Byte() = change(CType(original.Clone(), Byte()))
            If changed Is Nothing Then File.Delete(path) Else File.WriteAllBytes(path, changed)
            ' Switching the device to index 1 and back to 0 makes the form load device 1 again,
            ' now from the changed file.
            Dim texts = UI.Modal(Sub()
                                     Main.cboDeviceType.SelectedIndex = 1
                                     Main.cboDeviceType.SelectedIndex = 0
                                 End Sub)
            ' Every broken file must leave the sensor grid empty and show the not-available frame;
            ' this is checked while the file is still broken.
            Assert.Equal(0, Main.objPossibleSens.RowCount)
            Assert.True(Main.fraPipeNotAvailable.Visible)
            Return texts
        Finally
            ' The restore runs in Finally, so the file is written back even when an assertion
            ' above fails and later tests find it intact.
            File.WriteAllBytes(path, original)
        End Try
    End Function

    ''' <summary>The info file changed, with its checksum renewed.</summary>
    Private Shared Function Info(bytes As Byte(), change As Action(Of Byte())) As Byte()
        change(bytes)
        ' The checksum is written over the whole changed array, so these cases expect their own
        ' labels (36 and 37) rather than the one the unrenewed data-file change gives.
        ASDCalc.modChecksum.CRCCreate(bytes, 0, bytes.GetUpperBound(0))
        Return bytes
    End Function

    <Fact>
    Public Sub DeviceData_BrokenFilesGiveTheirMessageAndNoCalculation()
        UI.Run(Sub()
                   Dim advice As String = vbCrLf & vbCrLf & Strings.Label38.Text
                   Dim cases = {
                       (LoadWith("TFSC001Data.dat", Function(b) Nothing), Strings.Label33.Text),
                       (LoadWith("TFSC001Data.dat", Function(b)
                                                        ' One flipped bit with no renewed checksum must give
                                                        ' Label34, a different message from the deleted-file
                                                        ' case.
                                                        b(100) = CByte(b(100) Xor 1)
                                                        Return b
                                                    End Function), Strings.Label34.Text),
                       (LoadWith("TFSC001Info.dat", Function(b) Info(b, Sub(x) x(x.Length - 5) = CByte(x(x.Length - 5) + 1))), Strings.Label36.Text),
                       (LoadWith("TFSC001Info.dat", Function(b) Info(b, Sub(x) BitConverter.GetBytes(100000L).CopyTo(x, 9))), Strings.Label37.Text)}
                   For Each c In cases
                       ' Each case must give exactly one message: its label, two line breaks, then
                       ' the shared Label38 text.
                       Assert.Equal({c.Item2 & advice}, c.Item1)
                   Next
               End Sub)
    End Sub

    <Fact>
    Public Sub CRCCheck_FlagsAWrongHighByteLowByteOrBoth()
        Dim message As Byte() = {1, 2, 3, 4, 0, 0}
        ' On six bytes whose last two start at 0, CRCCreate returns 0, and the check over the same
        ' range then returns 0 as well.
        Assert.Equal(0, ASDCalc.modChecksum.CRCCreate(message, 0, 5))
        Assert.Equal(0, ASDCalc.modChecksum.CRCCheck(message, 0, 5))
        Dim results As New List(Of Integer)
        For Each wrong In {({4}), ({5}), ({4, 5})}
            Dim copy = CType(message.Clone(), Byte())
            For Each i In wrong
                copy(i) = CByte(copy(i) Xor &HFF)
            Next
            results.Add(ASDCalc.modChecksum.CRCCheck(copy, 0, 5))
        Next
        ' Inverting byte 4 alone gives 1, byte 5 alone gives 2, and both give 3, so the result
        ' tells which of the two trailing bytes is wrong.
        Assert.Equal({1, 2, 3}, results)
    End Sub

End Class
