Imports System.IO

Public Class DialogTests

    ''' <summary>Types path into an open or save dialog and confirms it.</summary>
    Private Shared Sub Choose(dialog As FileDialog, path As String)
        ' Choose reads FileDialog's private fields fileNameComboBox and openSaveButton by
        ' reflection. It depends on those exact field names: if one is missing, GetField returns
        ' Nothing and GetValue throws.
        Dim flags = Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance
        CType(GetType(FileDialog).GetField("fileNameComboBox", flags).GetValue(dialog), ComboBox).Text = path
        CType(GetType(FileDialog).GetField("openSaveButton", flags).GetValue(dialog), Button).PerformClick()
    End Sub

    <Fact>
    Public Sub ProjectData_SavesToAFileAndLoadsItBack()
        ' The fixed temp file is deleted first, so the text read at the end can only come from
        ' this save.
        Dim file As String = Path.Combine(Path.GetTempPath(), "asdcalc-test.tfc")
        IO.File.Delete(file)
        UI.Run(Sub()
                   Dim dlg As ASDCalc.frmProjectData = Forms.frmProjectData
                   Dim pick As FileDialog = dlg.SaveFileDialog1
                   UI.Modal(Sub() dlg.ShowDialog(),
                            Sub(f)
                                ' Any window other than dlg is taken to be the file dialog that
                                ' pick currently holds, and is answered with the temp path.
                                If f IsNot dlg Then
                                    Choose(pick, file)
                                    Return
                                End If
                                ' The fields are filled, saved with ToolStripButton2, then
                                ' cleared. The values asserted later can therefore only come back
                                ' through the load on ToolStripButton1.
                                dlg.txtSupervisor.Text = "Ann Smith"
                                dlg.txtAddress3.Text = "Group 7"
                                dlg.cboNumOfZeroLines.SelectedIndex = 4
                                dlg.ToolStripButton2.PerformClick()
                                dlg.txtSupervisor.Text = ""
                                dlg.txtAddress3.Text = ""
                                dlg.cboNumOfZeroLines.SelectedIndex = 0
                                ' pick must point at the open dialog before the load button is
                                ' pressed, because the branch above reads pick when the dialog
                                ' appears.
                                pick = dlg.OpenFileDialog1
                                dlg.ToolStripButton1.PerformClick()
                                dlg.Close()
                            End Sub)
                   ' The saved text must begin with the fixed first line, then 7, 4 and the
                   ' supervisor text, each on its own line.
                   Assert.StartsWith("TF-SC-1" & vbCrLf & "7" & vbCrLf & "4" & vbCrLf & "Ann Smith", IO.File.ReadAllText(file))
                   Assert.Equal("Ann Smith", dlg.txtSupervisor.Text)
                   Assert.Equal("Group 7", dlg.txtAddress3.Text)
                   Assert.Equal(4, dlg.cboNumOfZeroLines.SelectedIndex)
               End Sub)
    End Sub

    <Fact>
    Public Sub ProjectData_RejectsAFileThatIsNoProjectFile()
        Dim file As String = Path.Combine(Path.GetTempPath(), "asdcalc-other.tfc")
        ' The file has the expected .tfc extension and a 7 on its second line, but a first line
        ' other than the one a save writes.
        IO.File.WriteAllText(file, "something else" & vbCrLf & "7" & vbCrLf)
        UI.Run(Sub()
                   Dim dlg As ASDCalc.frmProjectData = Forms.frmProjectData
                   Dim texts = UI.Modal(Sub() dlg.ShowDialog(),
                                        Sub(f)
                                            ' The callback sorts the windows three ways. dlg
                                            ' presses load and closes. A window with no message
                                            ' text is the open dialog and gets the file path. Any
                                            ' other window is closed.
                                            If f Is dlg Then
                                                dlg.ToolStripButton1.PerformClick()
                                                dlg.Close()
                                            ElseIf UI.MessageText(f) Is Nothing Then
                                                Choose(dlg.OpenFileDialog1, file)
                                            Else
                                                f.Close()
                                            End If
                                        End Sub)
                   ' Exactly one message, Label35, must come up for the foreign file.
                   Assert.Equal({Strings.Label35.Text}, texts)
               End Sub)
    End Sub

    <Fact>
    Public Sub ProjectData_OkAsksToSaveChangesAndKeepsTheZeroLinesForTheNextOpening()
        UI.Run(Sub()
                   Dim dlg As ASDCalc.frmProjectData = Forms.frmProjectData
                   Dim texts = UI.Modal(Sub() dlg.ShowDialog(),
                                        Sub(f)
                                            If f Is dlg Then
                                                dlg.txtProjectName.Text = "Hall"
                                                dlg.cboNumOfZeroLines.SelectedIndex = 3
                                                ' OK with changed data must raise a single question,
                                                ' Label49, which the Else branch closes.
                                                dlg.btnOK.PerformClick()
                                            Else
                                                f.Close()
                                            End If
                                        End Sub)
                   Assert.Equal({Strings.Label49.Text}, texts)
                   ' After OK, the project name sits in slot 3 of the shared result array, and
                   ' zero-lines index 3 is in both the result field and the saved setting.
                   Assert.Equal("Hall", Main.gstrResult_ProjectData(3))
                   Assert.Equal(3, Main.gintResult_NumOfZeroLines)
                   Assert.Equal(CByte(3), ASDCalc.My.Settings.ZeroLineNumber)
                   ' After Dispose, Forms.frmProjectData is read again; index 3 must then come
                   ' from the stored setting, not from the disposed dialog.
                   dlg.Dispose()
                   Assert.Equal(3, Forms.frmProjectData.cboNumOfZeroLines.SelectedIndex)
               End Sub)
    End Sub

    <Fact>
    Public Sub InfoMenu_ShowsNameVersionCopyrightCompanyAndType()
        UI.Run(Sub()
                   ' The labels are read afterwards from Forms.frmInfo, the window the menu click
                   ' showed.
                   UI.Modal(Sub() Main.InfoToolStripMenuItem.PerformClick())
                   Dim info As ASDCalc.frmInfo = Forms.frmInfo
                   Assert.Equal(Strings.Label95.Text, info.lblInfo1.Text)
                   Assert.Equal("V1.01.00", info.lblInfo2.Text)
                   Assert.Equal("Copyright © 2026 ZENLALIO Group GmbH", info.lblInfo3.Text)
                   Assert.Equal(Strings.Label78.Text & " TF-SC-1 HW", info.lblInfo4.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub ExitMenu_ClosesTheMainWindow()
        UI.Run(Sub()
                   Dim main As ASDCalc.frmMain = UI.Main
                   ' IsDisposed is asserted instead of Visible, since closing a window that was
                   ' shown without ShowDialog disposes it.
                   main.BeendenToolStripMenuItem.PerformClick()
                   Assert.True(main.IsDisposed)
               End Sub)
    End Sub

    <Fact>
    Public Sub LanguageDialog_ChangedLanguageShowsTheRestartNotice()
        UI.Run(Sub()
                   Dim before As Byte = ASDCalc.My.Settings.CultureNumber
                   Dim shown As New List(Of Form)
                   UI.Modal(Sub() Main.SpracheToolStripMenuItem.PerformClick(),
                            Sub(f)
                                shown.Add(f)
                                If TypeOf f Is ASDCalc.frmLanguage Then
                                    Dim lang = CType(f, ASDCalc.frmLanguage)
                                    ' Option 2 is chosen when the stored number is 3, and option 3
                                    ' otherwise.
                                    If before = 3 Then lang.optLanguage02.Checked = True Else lang.optLanguage03.Checked = True
                                    lang.btnOK.PerformClick()
                                Else
                                    CType(f, ASDCalc.frmRestart).AcceptButton.PerformClick()
                                End If
                            End Sub)
                   ' The language dialog and then the restart notice must appear, in that order
                   ' and nothing else. The notice must be hidden after its accept button.
                   Assert.Equal({GetType(ASDCalc.frmLanguage), GetType(ASDCalc.frmRestart)}, shown.Select(Function(f) f.GetType()))
                   Assert.False(shown(1).Visible)
               End Sub)
    End Sub

End Class
