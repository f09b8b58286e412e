''' <summary>
''' Checks the help messages behind the info cells of the sensor and pipe grids, and behind the main
''' form's info pictures. ClickTexts raises a picture's OnClick handler directly. Each test compares
''' the full texts, line breaks included, against the form's string labels.
''' </summary>
Public Class InfoTests

    Private Shared Function ClickTexts(picture As PictureBox) As List(Of String)
        Return UI.Modal(Sub() UI.Raise(picture, "OnClick", EventArgs.Empty))
    End Function

    <Fact>
    Public Sub InfoCells_ShowTheModuleAndFanVoltageMessages()
        UI.Run(Sub()
                   Dim texts As New List(Of String)
                   ' Sensor rows: only module type 4 (row 2) has an info cell.
                   texts.AddRange(UI.Modal(Sub() UI.CellEvent(Main.objPossibleSens, "OnCellClick", 3, 0)))
                   texts.AddRange(UI.Modal(Sub() UI.CellEvent(Main.objPossibleSens, "OnCellClick", 3, 2)))
                   ' Pipe rows: 6.5 V, 9 V (no info cell) and 12 V.
                   For row As Integer = 0 To 2
                       ' The loop variable is copied into r so that each lambda captures its own
                       ' row, not the shared loop variable.
                       Dim r As Integer = row
                       texts.AddRange(UI.Modal(Sub() UI.CellEvent(Main.objPossiblePipe, "OnCellClick", 3, r)))
                   Next
                   ' Five clicks give three messages: the sensor click on row 0 and the pipe click
                   ' on row 1 hit no info cell and add nothing.
                   Assert.Equal({Strings.Label23.Text, Strings.Label24.Text, Strings.Label25.Text}, texts)
               End Sub)
    End Sub

    <Fact>
    Public Sub InfoPictures_ShowTheirMessages()
        UI.Run(Sub()
                   Dim nl As String = vbCrLf
                   Assert.Equal({"LF-AD = " & Strings.Label79.Text & nl & "SF-400 = " & Strings.Label82.Text & nl}, ClickTexts(Main.picInfoFilter))
                   Assert.Equal({Strings.Label44.Text & nl & Strings.Label45.Text}, ClickTexts(Main.picInfoPossiblePipe))
                   Assert.Equal({Strings.Label45.Text}, ClickTexts(Main.picInfoPossibleSens))
                   Assert.Equal({Strings.Label29.Text & nl & Strings.Label30.Text}, ClickTexts(Main.picInfoAsymPipe))
                   Assert.Equal({Strings.Label30.Text}, ClickTexts(Main.picAsymmWarning))
               End Sub)
    End Sub

End Class
